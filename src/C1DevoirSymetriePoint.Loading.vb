Imports System.IO
Imports System.IO.StreamWriter
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirSymetriePoint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields are declared WithEvents so the Handles clauses below can bind to them. The
    ''' exercise keeps all of its state in their Text, Visible and Enabled values.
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
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Index into ListView5 of the current question. It stays 0 until Load or BtnOperation_Click
    ''' draws a row, which then lies in the range 0 to the question count minus one.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' When k is 0, BtnReponse_Click and Timer1_Tick copy the typed answer and the expected answer
    ''' into EnonceFait and ReponseEnonce before the record is built. Otherwise those two boxes keep
    ''' whatever they held.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' The ListView5 row chosen as the current question. Its column 0 is shown in OperationFait and
    ''' its column 1 becomes the expected answer in Tampon1Ok.
    ''' </summary>
    Dim C1QuestionSymetrie As ListViewItem
    ''' <summary>
    ''' Base64 text of the last DES-encrypted typed answer and expected answer, overwritten each
    ''' time a record is written.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    ''' <summary>
    ''' A random whole number from 10 to 79, drawn again with each new question: Int(70 * Rnd) gives
    ''' 0 to 69, and 10 is added.
    ''' </summary>
    Dim AB As Double


    ''' <summary>
    ''' Load fills the six list views from their pipe-separated files and copies the subject, lesson
    ''' and countdown start out of them. It then draws the first question and starts the countdown.
    ''' Every fixed row index used here must exist, otherwise Load throws.
    ''' </summary>
    Private Sub C1DevoirSymetriePoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is set to the assembly name, and the same assignment is repeated
        ' between the file loads.
        Me.Text = My.Application.Info.AssemblyName

        ' Each Fill_TreeView call appends one ListViewItem per line of its file. The Boolean
        ' result is not checked, so a failed load just leaves that list empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionSymetriePoint.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")
        ' The level combo holds a single entry, which is selected here and later stored as column
        ' 4 of each result record.
        NiveauFait.Items.Add("La symétrie")
        NiveauFait.Text = NiveauFait.Items(0)
        ' This is the state before the first question: the feedback pictures and labels are
        ' hidden, the masking box is shown, and answer entry and both buttons are disabled. The
        ' lines after the question is drawn switch most of these back on.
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
        '************************************************************

        DateDuJour.Text = Date.Now

        ' The login name is read from the Identification form's control and stored as column 1 of
        ' each record.
        NomUtilisateur.Text = Identification.Login.Text

        ' The subject comes from row 0 of ListView2, so MatiereC1.txt must hold at least one line.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text

        ' The lesson comes from row 10 of ListView3, so LeconC1.txt needs at least 11 lines or
        ' Load throws.
        LessonFait.Text = ListView3.Items(10).SubItems(0).Text
        ' With i still at its default of 0 this reads the first question, so ListView5 must not be
        ' empty. The random pick below replaces this value.
        C1QuestionSymetrie = ListView5.Items(i)



        ' The timer starts before Chrono is filled. Timer1_Tick subtracts 1 from Chrono on each
        ' tick and ends the question when Chrono reaches 0.
        Timer1.Start()
        ' Row 0, column 2 of ListView4 is the countdown start. It is also the base from which the
        ' elapsed time is computed when the answer is recorded.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' Randomize seeds Rnd from the system timer, so each opening of the form draws a different
        ' sequence.
        Randomize()
        Dim parr As Integer
        ' Rnd returns a value from 0 up to but not including 1, so Int((1 - 0) * Rnd) evaluates to
        ' 0 and the branch below runs on each call.
        parr = (Int((1 - 0) * (Rnd() + 0)))
        If parr = 0 Then
            ' The figure picture is loaded from the path in column 1 of row 0 of ListView6.
            Figure.Image = Image.FromFile(("" & ListView6.Items(0).SubItems(1).Text & ""))
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' Int(count * Rnd) picks an index from 0 to count - 1. For example, with 12 questions
            ' and Rnd returning 0.5 it yields 6.
            i = (Int(i * (Rnd() + 0)))
            C1QuestionSymetrie = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text

            ' Tampon1Ok holds the expected answer that BtnReponse_Click and Timer1_Tick compare
            ' against and reveal.
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text

        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        ' The masking box is removed and answer entry is enabled. BtnReponse stays disabled until
        ' Reponse_TextChanged fires on the first keystroke.
        masquer.Visible = False
        Reponse.Enabled = True

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Chrono.Visible = True

        ' The level cannot be changed while a question is running. Answering or timing out enables
        ' it again.
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub
    ''' <summary>
    ''' Reads a pipe-separated text file into ListView1, one ListViewItem per line, with field 0 as
    ''' the item text and the remaining fields as subitems. It returns True when no exception
    ''' occurred. Fill_TreeView2 to Fill_TreeView6 repeat these steps for ListView2 to ListView6,
    ''' falling back to textfile2 to textfile6.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every file is split on '|' whatever the
            ' caller passes.
            sSeperator = "|"
            ' A missing or locked file makes this constructor throw. The empty Catch then returns
            ' False and leaves the list as it was.
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    ' ReadLine returns Nothing at the end of the file, which ends the loop. An
                    ' empty file therefore adds no items.
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Split keeps empty fields, so "a||b" gives three columns with an empty
                        ' middle one, and a line without '|' gives a single-column item.
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView1.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            ' This line is reached only when the file was read to its end. Any exception skips it
            ' and the method returns False.
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Loads ListView2, the subject list that Load reads at row 0. The empty-path fallback is
    ''' textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView2.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Loads ListView3, the lesson list that Load reads at row 10. The empty-path fallback is
    ''' textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView3.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Loads ListView4. Row 0 holds the success observation, the points and the countdown start;
    ''' row 1 holds the failure observation and points. The empty-path fallback is textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView4.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Loads ListView5, the question bank: column 0 is the question text and column 1 the expected
    ''' answer. The empty-path fallback is textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView5.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Loads ListView6, whose row 0, column 1 is the figure image path. The empty-path fallback is
    ''' textfile6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tblTest As New ArrayList
        Dim objListViewItem As ListViewItem
        Dim SplittedLine() As String
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            Dim objStreamReader As StreamReader
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                With ListView6
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        SplittedLine = sLine.Split(CChar(sSeperator))
                        objListViewItem = New ListViewItem(SplittedLine)
                        ListView6.Items.Add(objListViewItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok and shows success or failure. It then appends a
    ''' 15-column result row to ListView1, with both answers DES-encrypted and Base64-encoded,
    ''' clears the inputs and rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is copied into ReponseOk first, so it is both shown to the user and
        ' stored in the record.
        ReponseOk.Text = Tampon1Ok.Text
        If k = 0 Then
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If
        ' This is an exact string comparison: case, spaces and decimal separators must all match,
        ' so " 4" or "4.0" against "4" counts as wrong.
        If Reponse.Text = Tampon1Ok.Text Then

            ' Stopping the timer freezes Chrono, so the elapsed time computed below is the time
            ' taken to answer.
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
            ' On success, the observation and points come from row 0 of ListView4.
            Observation.Text = ListView4.Items(0).SubItems(0).Text

            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Both strings are converted to numbers for the subtraction. A start of 60 with 42
            ' left on Chrono stores 18 in Temps.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        ' This is a second test rather than an Else. Reponse is not changed in between, so exactly
        ' one of the two blocks runs.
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
            ' On failure, the observation and points come from row 1 of ListView4, while the
            ' elapsed time is still measured from row 0's start value.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        'enregistrement

        If ListView1.Items.Count = 0 Then
            ' Both branches build the same row. The column order must match the 15 fields written
            ' to textfile1 below: date, user, subject, lesson, level, question, encrypted answer,
            ' encrypted expected answer, statement, expected copy, observation, time, points,
            ' Reste and ResteOk.
            Dim itslv1 As ListViewItem
            itslv1 = ListView1.Items.Add(DateDuJour.Text)
            itslv1.SubItems.Add(NomUtilisateur.Text)
            itslv1.SubItems.Add(MatiereFait.Text)
            itslv1.SubItems.Add(LessonFait.Text)
            itslv1.SubItems.Add(NiveauFait.Text)
            itslv1.SubItems.Add(OperationFait.Text)
            Dim key() As Byte
            Dim texte_a_crypter() As Byte
            ' DES needs an 8-byte Key and an 8-byte IV, and the same byte array is used for both.
            ' Decoding the stored text therefore needs these same bytes as both key and IV.
            key = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider
            des1.Key = key
            des1.IV = key
            Dim crypto1 As ICryptoTransform
            ' With the default CBC mode and PKCS7 padding, a 5-byte answer is padded to one 8-byte
            ' block, and Base64 turns those 8 bytes into 12 characters. An empty answer still
            ' yields one full padding block.
            crypto1 = des1.CreateEncryptor
            Dim text_crypte() As Byte
            texte_a_crypter = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            text_crypte = crypto1.TransformFinalBlock(texte_a_crypter, 0, texte_a_crypter.Length)
            ' Base64 output contains no '|' or line breaks, so the encrypted value cannot split
            ' the record when the file is read back.
            reponseCoder = Convert.ToBase64String(text_crypte)
            itslv1.SubItems.Add(reponseCoder)
            Dim key2() As Byte
            Dim texte_a_crypter2() As Byte
            key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider
            des2.Key = key2
            des2.IV = key2
            Dim crypto2 As ICryptoTransform
            crypto2 = des2.CreateEncryptor
            Dim text_crypte2() As Byte
            texte_a_crypter2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            text_crypte2 = crypto2.TransformFinalBlock(texte_a_crypter2, 0, texte_a_crypter2.Length)
            reponseOkCoder = Convert.ToBase64String(text_crypte2)
            itslv1.SubItems.Add(reponseOkCoder)
            ' EnonceFait and ReponseEnonce are stored in clear text, as they were filled when k
            ' was 0.
            itslv1.SubItems.Add(EnonceFait.Text)
            itslv1.SubItems.Add(ReponseEnonce.Text)
            itslv1.SubItems.Add(Observation.Text)
            itslv1.SubItems.Add(Temps.Text)
            itslv1.SubItems.Add(Point.Text)
            itslv1.SubItems.Add(Reste.Text)
            itslv1.SubItems.Add(ResteOk.Text)
            itslv1 = Nothing
        Else
            ' This branch builds the same 15-column row as the first one, with its own encryptor
            ' objects.
            Dim itslv2 As ListViewItem
            itslv2 = ListView1.Items.Add(DateDuJour.Text)
            itslv2.SubItems.Add(NomUtilisateur.Text)
            itslv2.SubItems.Add(MatiereFait.Text)
            itslv2.SubItems.Add(LessonFait.Text)
            itslv2.SubItems.Add(NiveauFait.Text)
            itslv2.SubItems.Add(OperationFait.Text)
            '***************************************
            Dim key3() As Byte
            Dim texte_a_crypter3() As Byte
            key3 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des3 As New DESCryptoServiceProvider
            des3.Key = key3
            des3.IV = key3
            Dim crypto1 As ICryptoTransform
            crypto1 = des3.CreateEncryptor
            Dim text_crypte3() As Byte
            texte_a_crypter3 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            text_crypte3 = crypto1.TransformFinalBlock(texte_a_crypter3, 0, texte_a_crypter3.Length)
            reponseCoder = Convert.ToBase64String(text_crypte3)
            itslv2.SubItems.Add(reponseCoder)
            '*************************************
            Dim key4() As Byte
            Dim texte_a_crypter4() As Byte
            key4 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des4 As New DESCryptoServiceProvider
            des4.Key = key4
            des4.IV = key4
            Dim crypto2 As ICryptoTransform
            crypto2 = des4.CreateEncryptor
            Dim text_crypte4() As Byte
            texte_a_crypter4 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            text_crypte4 = crypto2.TransformFinalBlock(texte_a_crypter4, 0, texte_a_crypter4.Length)
            reponseOkCoder = Convert.ToBase64String(text_crypte4)
            itslv2.SubItems.Add(reponseOkCoder)
            itslv2.SubItems.Add(EnonceFait.Text)
            itslv2.SubItems.Add(ReponseEnonce.Text)
            itslv2.SubItems.Add(Observation.Text)
            itslv2.SubItems.Add(Temps.Text)
            itslv2.SubItems.Add(Point.Text)
            itslv2.SubItems.Add(Reste.Text)
            itslv2.SubItems.Add(ResteOk.Text)
            itslv2 = Nothing
        End If
        '*******************************************************************************

        DateDuJour.Text = Date.Now
        ' The date and user labels are refreshed so the next record carries the current time.
        NomUtilisateur.Text = Identification.Login.Text

        ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. That is why the
        ' button is disabled again only after the file has been written.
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

        ' The StreamWriter constructor truncates textfile1, so the whole of ListView1, including
        ' rows loaded at startup, is written back. Each row needs at least 15 columns, or
        ' SubItems(14) throws.
        Dim writer As StreamWriter = New StreamWriter(textfile1)
        For Each itms As ListViewItem In ListView1.Items
            ' Fields are joined with '|' so that Fill_TreeView can split the file back into the
            ' same columns.
            writer.WriteLine(itms.Text & "|" & itms.SubItems(1).Text & "|" & itms.SubItems(2).Text & "|" & itms.SubItems(3).Text & "|" & itms.SubItems(4).Text & "|" & itms.SubItems(5).Text & "|" & itms.SubItems(6).Text & "|" & itms.SubItems(7).Text & "|" & itms.SubItems(8).Text & "|" & itms.SubItems(9).Text & "|" & itms.SubItems(10).Text & "|" & itms.SubItems(11).Text & "|" & itms.SubItems(12).Text & "|" & itms.SubItems(13).Text & "|" & itms.SubItems(14).Text)
        Next
        writer.Close()
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next question: it restarts the countdown from ListView4 row 0, column 2, draws a
    ''' random question, resets the feedback controls and re-enables answer entry.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim parr As Integer = (Int((1 - 0) * (Rnd() + 0)))
        If parr = 0 Then
            ' RemplacerImage receives the Figure control and the image path from ListView6 row 0,
            ' column 1.
            RemplacerImage(Figure, ("" & ListView6.Items(0).SubItems(1).Text & ""))
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' This is the same pick as in Load: an index from 0 to count - 1, which throws if
            ' ListView5 is empty.
            i = (Int(i * (Rnd() + 0)))
            C1QuestionSymetrie = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text

            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text


        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' BtnOperation stays disabled until the answer is graded or time runs out.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden by the lines that follow, so it takes no visible input.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        ' Reponse was emptied when the last record was saved, so setting it empty again raises no
        ' TextChanged. BtnReponse therefore stays off until the user types.
        Reste.Text = ""
    End Sub
End Class
