Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Partial Public Class C1DevoirFrancaisAnglais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a timed French-to-English translation exercise on a form. Five pipe-delimited text
    ''' files are loaded into ListView1 to ListView5: a log of past answers, the subject and lesson
    ''' labels, the scoring options and the question bank. A random question row is then shown and a
    ''' countdown starts. The attempt ends either through BtnReponse, which compares the typed text
    ''' with the expected answer, or through Timer1 reaching zero, which is scored as a miss. Both
    ''' paths append one 15-field row to ListView1, holding the typed and expected answers
    ''' DES-encrypted as Base64, and rewrite textfile1 from ListView1; BtnOperation then draws the
    ''' next question.
    ''' </summary>
    Private Sub C1DevoirFrancaisAnglais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each loader returns False instead of throwing when its file cannot be opened, so a
        ' missing file leaves its list empty. The later reads by row index here then fail instead.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFrancaisAnglais.txt", "|")
        ' The level combo holds a single entry, which is selected at once and locked further down
        ' until the attempt ends.
        NiveauFait.Items.Add("Traduction Français-Anglais")
        NiveauFait.Text = NiveauFait.Items(0)

        ' Result feedback starts hidden and answering starts disabled; the question set-up below
        ' then enables the answer box.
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

        ' The timestamp is taken when the form opens and becomes the first column of the logged
        ' row; it is refreshed after each logged attempt.
        DateDuJour.Text = DateTime.Now

        NomUtilisateur.Text = Identification.Login.Text

        ' The subject label comes from the first column of the fourth Matiere row, so that file
        ' needs at least four lines. The lesson label comes from the fourth column of the first
        ' Lecon row.
        MatiereFait.Text = ListView2.Items(3).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(3).Text

        ' Reads the question row at whatever index i currently holds; the row actually used is
        ' drawn again a few lines below.
        QuestionFrancaisAnglais = ListView5.Items.Item(i)
        Timer1.Start()
        ' The countdown starts from the third column of the first OptionResultat row, which is
        ' read as a number of timer ticks.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        ' entier is 0 to 19 and Nombre2 is 1 to 100; for example Rnd values 0.5 and 0.25 give
        ' entier 10, Nombre2 26 and Nombre1 260.
        Dim entier As Integer = Int(20 * Rnd()) + 0
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * entier

        i = ListView5.Items.Count

        ' Int(count * Rnd()) yields an index from 0 to count - 1; with 40 questions and Rnd 0.975
        ' it gives 39.
        i = Int(i * Rnd()) + 0
        QuestionFrancaisAnglais = ListView5.Items.Item(i)
        ' The displayed prompt joins columns 0 and 2 of the question row. Column 1 is the expected
        ' translation, kept in Tampon1Ok until the attempt is judged.
        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text
        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True


        ' Submission stays disabled until Reponse_TextChanged fires on the first keystroke.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False

        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads a pipe-delimited file line by line into ListView1, one item per line, with the first
    ''' field as item text and the rest as subitems. Items are appended, never cleared, so calling
    ''' it twice duplicates rows. An empty sPath falls back to textfile1. It returns True once the
    ''' file is read; any exception, such as a missing file making the StreamReader constructor
    ''' throw, is swallowed and gives False.
    ''' </summary>
    Private Function Fill_TreeView( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
                  ) As Boolean

        ' Create a new ArrayList object
        Dim ar As New ArrayList()
        Dim bIsSuccess As Boolean = False

        Try
            Dim sLine As String = ""
            Dim arrText() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' Use the default file when no path is given
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overridden, so every file is always split on the pipe
            ' character whatever the caller passes.
            sSeperator = "|"

            ' Variable to load the file
            ' -------------------------
            Dim reader As IO.StreamReader
            ' Read the file
            ' -------------
            reader = New IO.StreamReader(sPath)
            ' The reader is opened before this test, so a missing file has already thrown into the
            ' Catch by the time this line runs.
            If IO.File.Exists(sPath) Then

                ' Configuration of the ListView
                ' -----------------------------
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                ' Fill ListView
                ' -------------
                Do

                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop; an empty line still adds an item with one empty field.
                    sLine = reader.ReadLine
                    If Not sLine Is Nothing Then
                        arrText = sLine.Split(sSeperator)
                        ' The array constructor makes element 0 the item text and the rest
                        ' subitems. A logged row must therefore split into 15 fields for the save
                        ' loop, which reads up to SubItems(14).
                        itm = New System.Windows.Forms.ListViewItem(arrText)
                        Me.ListView1.Items.Add(itm)
                    End If

                Loop Until sLine Is Nothing

                reader.Close()

            End If

            bIsSuccess = True

        Catch ex As Exception
        End Try

        Return bIsSuccess

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, but for ListView2 with textfile2 as fallback; the Load handler
    ''' reads a subject label from its fourth row.
    ''' </summary>
    Private Function Fill_TreeView2( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
                  ) As Boolean

        ' Create a new ArrayList object
        Dim ar As New ArrayList()
        Dim bIsSuccess As Boolean = False

        Try
            Dim sLine As String = ""
            Dim arrText() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' Use the default file when no path is given
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            ' Variable to load the file
            ' -------------------------
            Dim reader As IO.StreamReader
            ' Read the file
            ' -------------
            reader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Configuration of the ListView
                ' -----------------------------
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                ' Fill ListView
                ' -------------
                Do

                    sLine = reader.ReadLine
                    If Not sLine Is Nothing Then
                        arrText = sLine.Split(sSeperator)
                        itm = New System.Windows.Forms.ListViewItem(arrText)
                        Me.ListView2.Items.Add(itm)
                    End If

                Loop Until sLine Is Nothing

                reader.Close()

            End If

            bIsSuccess = True

        Catch ex As Exception
        End Try

        Return bIsSuccess

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, but for ListView3 with textfile3 as fallback; the Load handler
    ''' reads a lesson label from its first row.
    ''' </summary>
    Private Function Fill_TreeView3( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|" _
                 ) As Boolean

        ' Create a new ArrayList object
        Dim ar As New ArrayList()
        Dim bIsSuccess As Boolean = False

        Try
            Dim sLine As String = ""
            Dim arrText() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' Use the default file when no path is given
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            ' Variable to load the file
            ' -------------------------
            Dim reader As IO.StreamReader
            ' Read the file
            ' -------------
            reader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Configuration of the ListView
                ' -----------------------------
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                ' Fill ListView
                ' -------------
                Do

                    sLine = reader.ReadLine
                    If Not sLine Is Nothing Then
                        arrText = sLine.Split(sSeperator)
                        itm = New System.Windows.Forms.ListViewItem(arrText)
                        Me.ListView3.Items.Add(itm)
                    End If

                Loop Until sLine Is Nothing

                reader.Close()

            End If

            bIsSuccess = True

        Catch ex As Exception
        End Try

        Return bIsSuccess

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, but for ListView4 with textfile4 as fallback. Its row 0 holds
    ''' observation, points and time limit for a correct answer, and row 1 holds observation and
    ''' points for a wrong or late one.
    ''' </summary>
    Private Function Fill_TreeView4( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|" _
                 ) As Boolean

        ' Create a new ArrayList object
        Dim ar As New ArrayList()
        Dim bIsSuccess As Boolean = False

        Try
            Dim sLine As String = ""
            Dim arrText() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' Use the default file when no path is given
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            ' Variable to load the file
            ' -------------------------
            Dim reader As IO.StreamReader
            ' Read the file
            ' -------------
            reader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Configuration of the ListView
                ' -----------------------------
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                ' Fill ListView
                ' -------------
                Do

                    sLine = reader.ReadLine
                    If Not sLine Is Nothing Then
                        arrText = sLine.Split(sSeperator)
                        itm = New System.Windows.Forms.ListViewItem(arrText)
                        Me.ListView4.Items.Add(itm)
                    End If

                Loop Until sLine Is Nothing

                reader.Close()

            End If

            bIsSuccess = True

        Catch ex As Exception
        End Try

        Return bIsSuccess

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, but for ListView5 with textfile5 as fallback. Each row is a
    ''' question with prompt parts in columns 0 and 2 and the expected translation in column 1.
    ''' </summary>
    Private Function Fill_TreeView5( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
                  ) As Boolean

        ' Create a new ArrayList object
        Dim ar As New ArrayList()
        Dim bIsSuccess As Boolean = False

        Try
            Dim sLine As String = ""
            Dim arrText() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' Use the default file when no path is given
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            ' Variable to load the file
            ' -------------------------
            Dim reader As IO.StreamReader
            ' Read the file
            ' -------------
            reader = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ' Configuration of the ListView
                ' -----------------------------
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                ' Fill ListView
                ' -------------
                Do

                    sLine = reader.ReadLine
                    If Not sLine Is Nothing Then
                        arrText = sLine.Split(sSeperator)
                        itm = New System.Windows.Forms.ListViewItem(arrText)
                        Me.ListView5.Items.Add(itm)
                    End If

                Loop Until sLine Is Nothing

                reader.Close()

            End If

            bIsSuccess = True

        Catch ex As Exception
        End Try

        Return bIsSuccess

    End Function

    ''' <summary>
    ''' Judges the typed translation, shows the outcome, logs the attempt as a new ListView1 row and
    ''' rewrites textfile1 with every logged row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon1Ok.Text
        ' Both summary lines reuse column 2 of the question row, one followed by the typed answer
        ' and one by the expected answer, so the log shows them side by side.
        EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
        ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text
        ' The comparison is exact string equality, so case, accents and extra spaces all count;
        ' for example "Cat" against "cat" is scored as wrong.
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
            ' A correct answer takes its observation and points from row 0 of the options list.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the time limit minus the remaining count, converted from text
            ' implicitly; a limit of 60 with 45 left logs 15.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' This test is the exact complement of the one above, so exactly one outcome block runs
        ' for each submission.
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
            ' A wrong answer takes observation and points from row 1 of the options list, but the
            ' time still comes from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Either branch appends one row of 15 columns: date, user, subject, lesson, level, prompt,
        ' encrypted typed answer, encrypted expected answer, the two summary lines, observation,
        ' time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            ' Create a new item to add
            Dim itm As System.Windows.Forms.ListViewItem

            ' Add a new row
            itm = Me.ListView1.Items.Add(DateDuJour.Text)
            ' Add new data
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)

            Dim strReponse As String = Reponse.Text
            ' The typed answer is UTF-8 encoded and DES-encrypted, using the same 8 fixed bytes as
            ' both key and IV. The result is then Base64-encoded. With the default PKCS7 padding,
            ' an answer of 5 bytes pads to one 8-byte block and gives 12 Base64 characters; an
            ' empty answer also gives 12.
            Dim bytesReponse() As Byte = Encoding.UTF8.GetBytes(strReponse)
            Dim keyVarReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desReponse As New DESCryptoServiceProvider()
            desReponse.Key = keyVarReponse
            desReponse.IV = keyVarReponse
            Dim transformReponse As ICryptoTransform = desReponse.CreateEncryptor()
            Dim retvalueReponse As Byte() = transformReponse.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
            reponseCoder = Convert.ToBase64String(retvalueReponse)
            itm.SubItems.Add(reponseCoder)

            ' The expected answer goes through the same transform, so identical answers give
            ' identical ciphertexts in the log.
            Dim strReponseOk As String = ReponseOk.Text
            Dim bytesReponseOk() As Byte = Encoding.UTF8.GetBytes(strReponseOk)
            '  Clef utilisee pour cryptage
            Dim keyVarReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
            ' On instancie le dispositif de cryptage des donnees
            Dim desReponseOk As New DESCryptoServiceProvider()
            desReponseOk.Key = keyVarReponseOk
            desReponseOk.IV = keyVarReponseOk
            Dim transformReponseOk As ICryptoTransform = desReponseOk.CreateEncryptor()
            Dim retvalueReponseOk As Byte() = transformReponseOk.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(retvalueReponseOk)
            itm.SubItems.Add(reponseOkCoder)

            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)

        Else

            ' Create a new item to add
            Dim itm As System.Windows.Forms.ListViewItem

            ' Add a new row
            itm = Me.ListView1.Items.Add(DateDuJour.Text)
            ' Add new data
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)

            Dim strReponse As String = Reponse.Text
            Dim bytesReponse() As Byte = Encoding.UTF8.GetBytes(strReponse)
            Dim keyVarReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desReponse As New DESCryptoServiceProvider()
            desReponse.Key = keyVarReponse
            desReponse.IV = keyVarReponse
            Dim transformReponse As ICryptoTransform = desReponse.CreateEncryptor()
            Dim retvalueReponse As Byte() = transformReponse.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
            reponseCoder = Convert.ToBase64String(retvalueReponse)
            itm.SubItems.Add(reponseCoder)

            Dim strReponseOk As String = ReponseOk.Text
            Dim bytesReponseOk() As Byte = Encoding.UTF8.GetBytes(strReponseOk)
            '  Clef utilisee pour cryptage
            Dim keyVarReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
            ' On instancie le dispositif de cryptage des donnees
            Dim desReponseOk As New DESCryptoServiceProvider()
            desReponseOk.Key = keyVarReponseOk
            desReponseOk.IV = keyVarReponseOk
            Dim transformReponseOk As ICryptoTransform = desReponseOk.CreateEncryptor()
            Dim retvalueReponseOk As Byte() = transformReponseOk.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(retvalueReponseOk)
            itm.SubItems.Add(reponseOkCoder)

            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)

        End If

        ' Clearing the fields readies the form for the next question, and the fresh timestamp
        ' becomes the date of the next logged row.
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

        ' The StreamWriter overwrites textfile1, so the whole of ListView1, including rows loaded
        ' at start-up, is written back each time.
        Dim objWriter As New System.IO.StreamWriter(textfile1)

        For Each item2 As ListViewItem In ListView1.Items

            ' Fields are joined with the same pipe that the loader splits on, so the saved file
            ' reloads into the same 15 columns.
            objWriter.WriteLine(item2.Text + "|" + item2.SubItems(1).Text + "|" + item2.SubItems(2).Text + "|" + item2.SubItems(3).Text + "|" + item2.SubItems(4).Text + "|" + item2.SubItems(5).Text + "|" + item2.SubItems(6).Text + "|" + item2.SubItems(7).Text + "|" + item2.SubItems(8).Text + "|" + item2.SubItems(9).Text + "|" + item2.SubItems(10).Text + "|" + item2.SubItems(11).Text + "|" + item2.SubItems(12).Text + "|" + item2.SubItems(13).Text + "|" + item2.SubItems(14).Text)

        Next

        objWriter.Close()
        ' Clearing Reponse above raises TextChanged, which re-enables this button; disabling it
        ' here must come after that reset.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new question and restarts the countdown, using the same steps as the end of the Load
    ''' handler, after an attempt has been judged.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        ' Same ranges as at load: entier 0 to 19, Nombre2 1 to 100, Nombre1 their product.
        Dim entier As Integer = Int(20 * Rnd()) + 0
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * entier

        i = ListView5.Items.Count

        ' Index in 0 to count - 1; an empty question list leaves 0 and makes the Item lookup
        ' throw.
        i = Int(i * Rnd()) + 0
        QuestionFrancaisAnglais = ListView5.Items.Item(i)
        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text
        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        masquer.Visible = False
        ' Both buttons are locked until the student types, so a new question cannot be drawn
        ' mid-attempt.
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
    ''' Counts down once per tick. At zero it records the attempt as a timeout, with the same
    ''' outcome fields and logging as a wrong submitted answer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the count as text; the subtraction and the comparison below rely on
        ' implicit string-to-number conversion.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Whatever was typed so far is logged as the answer, next to the expected one, just as
            ' a submission would log it.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
            ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            item4 = ListView4.Items(1)

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The remaining count is 0 here, so the logged time is the full limit, for example 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            ' Builds and encrypts the same 15-column row as BtnReponse_Click, so timed-out and
            ' submitted attempts share one file layout.
            If ListView1.Items.Count = 0 Then

                ' Create a new item to add
                Dim itm As System.Windows.Forms.ListViewItem

                ' Add a new row
                itm = Me.ListView1.Items.Add(DateDuJour.Text)
                ' Add new data
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)

                Dim strReponse As String = Reponse.Text
                Dim bytesReponse() As Byte = Encoding.UTF8.GetBytes(strReponse)
                Dim keyVarReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desReponse As New DESCryptoServiceProvider()
                desReponse.Key = keyVarReponse
                desReponse.IV = keyVarReponse
                Dim transformReponse As ICryptoTransform = desReponse.CreateEncryptor()
                Dim retvalueReponse As Byte() = transformReponse.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
                reponseCoder = Convert.ToBase64String(retvalueReponse)
                itm.SubItems.Add(reponseCoder)

                Dim strReponseOk As String = ReponseOk.Text
                Dim bytesReponseOk() As Byte = Encoding.UTF8.GetBytes(strReponseOk)
                '  Clef utilisee pour cryptage
                Dim keyVarReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' On instancie le dispositif de cryptage des donnees
                Dim desReponseOk As New DESCryptoServiceProvider()
                desReponseOk.Key = keyVarReponseOk
                desReponseOk.IV = keyVarReponseOk
                Dim transformReponseOk As ICryptoTransform = desReponseOk.CreateEncryptor()
                Dim retvalueReponseOk As Byte() = transformReponseOk.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(retvalueReponseOk)
                itm.SubItems.Add(reponseOkCoder)

                itm.SubItems.Add(EnonceFait.Text)
                itm.SubItems.Add(ReponseEnonce.Text)
                itm.SubItems.Add(Observation.Text)
                itm.SubItems.Add(Temps.Text)
                itm.SubItems.Add(Point.Text)
                itm.SubItems.Add(Reste.Text)
                itm.SubItems.Add(ResteOk.Text)


            Else

                ' Create a new item to add
                Dim itm As System.Windows.Forms.ListViewItem

                ' Add a new row
                itm = Me.ListView1.Items.Add(DateDuJour.Text)
                ' Add new data
                itm.SubItems.Add(NomUtilisateur.Text)
                itm.SubItems.Add(MatiereFait.Text)
                itm.SubItems.Add(LessonFait.Text)
                itm.SubItems.Add(NiveauFait.Text)
                itm.SubItems.Add(OperationFait.Text)

                Dim strReponse As String = Reponse.Text
                Dim bytesReponse() As Byte = Encoding.UTF8.GetBytes(strReponse)
                Dim keyVarReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desReponse As New DESCryptoServiceProvider()
                desReponse.Key = keyVarReponse
                desReponse.IV = keyVarReponse
                Dim transformReponse As ICryptoTransform = desReponse.CreateEncryptor()
                Dim retvalueReponse As Byte() = transformReponse.TransformFinalBlock(bytesReponse, 0, bytesReponse.Length)
                reponseCoder = Convert.ToBase64String(retvalueReponse)
                itm.SubItems.Add(reponseCoder)

                Dim strReponseOk As String = ReponseOk.Text
                Dim bytesReponseOk() As Byte = Encoding.UTF8.GetBytes(strReponseOk)
                '  Clef utilisee pour cryptage
                Dim keyVarReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' On instancie le dispositif de cryptage des donnees
                Dim desReponseOk As New DESCryptoServiceProvider()
                desReponseOk.Key = keyVarReponseOk
                desReponseOk.IV = keyVarReponseOk
                Dim transformReponseOk As ICryptoTransform = desReponseOk.CreateEncryptor()
                Dim retvalueReponseOk As Byte() = transformReponseOk.TransformFinalBlock(bytesReponseOk, 0, bytesReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(retvalueReponseOk)
                itm.SubItems.Add(reponseOkCoder)

                itm.SubItems.Add(EnonceFait.Text)
                itm.SubItems.Add(ReponseEnonce.Text)
                itm.SubItems.Add(Observation.Text)
                itm.SubItems.Add(Temps.Text)
                itm.SubItems.Add(Point.Text)
                itm.SubItems.Add(Reste.Text)
                itm.SubItems.Add(ResteOk.Text)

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
            ' Rewrites textfile1 from all of ListView1, exactly as the submit path does.
            Dim objWriter As New System.IO.StreamWriter(textfile1)

            For Each item2 As ListViewItem In ListView1.Items

                objWriter.WriteLine(item2.Text + "|" + item2.SubItems(1).Text + "|" + item2.SubItems(2).Text + "|" + item2.SubItems(3).Text + "|" + item2.SubItems(4).Text + "|" + item2.SubItems(5).Text + "|" + item2.SubItems(6).Text + "|" + item2.SubItems(7).Text + "|" + item2.SubItems(8).Text + "|" + item2.SubItems(9).Text + "|" + item2.SubItems(10).Text + "|" + item2.SubItems(11).Text + "|" + item2.SubItems(12).Text + "|" + item2.SubItems(13).Text + "|" + item2.SubItems(14).Text)

            Next

            objWriter.Close()
            ' Clearing Reponse above re-enabled BtnReponse through TextChanged, so it is disabled
            ' again. BtnOperation is enabled so the next question can be drawn.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer box, including one typed character, enables submission; the
    ''' handlers that clear the box disable the button again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub
End Class
