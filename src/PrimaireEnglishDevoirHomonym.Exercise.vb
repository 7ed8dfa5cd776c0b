Imports System.Security.Cryptography

Partial Public Class PrimaireEnglishDevoirHomonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the current homonym question in ListView5. It is set by a random draw in Load and
    ''' in BtnOperation_Click.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' These hold the Base64 text of the latest encrypted answer and expected answer. Both are
    ''' overwritten on every save, and each is added as a history column.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Load reads five data files, fixes the level to one entry and takes the subject and lesson
    ''' labels. It then draws the first question and starts the countdown, leaving the form ready
    ''' for typing. The indexing needs ListView2 and ListView3 to hold at least three rows,
    ''' ListView4 two rows and ListView5 one row.
    ''' </summary>
    Private Sub PrimaireEnglishDevoirHomonym_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 holds the history rows. Every save appends one and writes the whole list back
        ' to textfile1, so each row loaded here needs 15 fields.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' liste des matieres
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' debut entrer la list des lecons 
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' debut option chrono
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' In each homonym row, columns 0 and 1 form the prompt and column 3 is the expected
        ' answer. Columns 1 and 2 start the statement, and the answer is appended to it.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirHomonym.txt", "|")
        ' The single fixed level entry is selected here and locked further down, so column 4 of
        ' every saved row reads the same.
        NiveauFait.Items.Add("Homonyms")
        NiveauFait.Text = NiveauFait.Items(0)

        ' enlever les image rater et trouver
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        'enlever texte rater et trouver 
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' visibiliter du chrono
        Chrono.Visible = False
        TempsFini.Visible = False
        ' rendre visible les button
        masquer.Visible = True

        ' enlever les activa des button et textbox  
        BtnOperation.Enabled = False
        ' These disabled states form the idle layout. The question set-up further down re-enables
        ' Reponse before Load returns, leaving only BtnOperation and BtnReponse off.
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        ' donner date du jour 
        DateDuJour.Text = Date.Now
        ' recuperer le non d'utilisateur 
        NomUtilisateur.Text = Identification.Login.Text
        ' recuperer la matiere 
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        ' recuperer la lecon 
        LessonFait.Text = ListView3.Items(2).SubItems(2).Text
        ' ici on charge les d'addition 
        EnglishQuestionDevoirHomonym = ListView5.Items(i)

        ' lancement horque l'operation commence
        Timer1.Start()
        ' donner le temps du chrono
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        ' charger la premiere question 
        ' recuperation des random 
        ' recuperation des random de reste
        Dim ResteA As Integer ' random de reste
        ' Randomize with no argument reseeds from the system timer, so each Load and each next
        ' question draws a fresh sequence.
        Randomize()
        ' Int(20 * Rnd()) gives 0 to 19 and the next line gives 1 to 100. Nombre1 becomes their
        ' product through VB's text-to-number conversion; for example, 4 times 25 shows 100.
        ResteA = (Int((20 * (Rnd() + 0))))
        Nombre2.Text = Int((100 * (Rnd() + 0))) + 1
        Nombre1.Text = (Nombre2.Text * ResteA)
        ' recuperer toutces les question sour forme de nombre reel 
        i = ListView5.Items.Count
        ' choisir une question sour forme de question reel
        i = (Int((i * (Rnd() + 0))))
        ' remplissage de l'operation
        EnglishQuestionDevoirHomonym = ListView5.Items(i)
        ' The prompt joins only columns 0 and 1. A row with fields "a", "b", "c", "d" shows "ab",
        ' expects "d", and builds its statements from "bc" followed by an answer.
        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text & EnglishQuestionDevoirHomonym.SubItems(1).Text
        ' attribution de la reponse 
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text


        ' rendre invisible les image rater et trouver
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        'rendre invisible texte rater et trouver 
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        ' rendre invisible temps fini 
        TempsFini.Visible = False
        ' rendre invisible les button master et les validation 
        masquer.Visible = False
        '  rendre activa les reponses 
        ' rendre active les button et textbox  
        Reponse.Enabled = True
        ' BtnReponse stays disabled until the first keystroke in Reponse raises
        ' Reponse_TextChanged.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        ' visibiliter du chrono 
        Chrono.Visible = True

        ' enlever l'activation des niveau fait et du reste
        NiveauFait.Enabled = False
        ' Reste stays hidden, yet its text is still copied into column 13 of each saved row.
        Reste.Visible = False
        ' vider les reponses precedents 
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Loads a pipe-separated file into ListView1. Unlike the other four readers, this one checks
    ''' File.Exists before opening, so a missing file leaves the list empty and still returns True.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim aList As New ArrayList
        Dim bReturn As Boolean = False
        Dim lvItem As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            ' An empty path falls back to textfile1. The separator parameter is then overwritten
            ' with "|" whatever was passed.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            If System.IO.File.Exists(sPath) Then
                sr = New System.IO.StreamReader(sPath)
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Do...Loop While runs the body before testing, so the first ReadLine always
                ' happens. The Nothing test inside keeps the end-of-file value from becoming a
                ' row.
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        ' CChar takes the first character of the separator. Split keeps empty
                        ' fields, so "x||z" becomes three columns with an empty middle.
                        sArray = sLine.Split(CChar(sSeperator))
                        lvItem = New ListViewItem(sArray)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop While Not sLine Is Nothing
                sr.Close()
            End If
            ' This line is reached only without an exception. Load does not check the result.
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Parses into ListView2 the same way, with textfile2 as the fallback. Here the reader is
    ''' created before the existence check, so a missing file throws, the empty Catch absorbs it,
    ''' and the function returns False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim aList As New ArrayList
        Dim bReturn As Boolean = False
        Dim lvItem As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        lvItem = New ListViewItem(sArray)
                        ListView2.Items.Add(lvItem)
                    End If
                Loop While Not sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView3, from which Load reads the third field of the third row as the lesson name.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim aList As New ArrayList
        Dim bReturn As Boolean = False
        Dim lvItem As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        lvItem = New ListViewItem(sArray)
                        ListView3.Items.Add(lvItem)
                    End If
                Loop While Not sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView4. Row 0, column 2 supplies the countdown start, and rows 0 and 1 supply the
    ''' correct and wrong outcomes.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim aList As New ArrayList
        Dim bReturn As Boolean = False
        Dim lvItem As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        lvItem = New ListViewItem(sArray)
                        ListView4.Items.Add(lvItem)
                    End If
                Loop While Not sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView5 with the question rows. An empty result makes the question pick in Load
    ''' throw.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim aList As New ArrayList
        Dim bReturn As Boolean = False
        Dim lvItem As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = sr.ReadLine()
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        lvItem = New ListViewItem(sArray)
                        ListView5.Items.Add(lvItem)
                    End If
                Loop While Not sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok with an exact string comparison. It then records
    ''' one history row and rewrites the history file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Here the answer is appended after columns 1 and 2 rather than placed between parts.
        ' EnonceFait holds the learner's version and ReponseEnonce the expected one.
        EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text & EnglishQuestionDevoirHomonym.SubItems(2).Text & Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text & EnglishQuestionDevoirHomonym.SubItems(2).Text & ReponseOk.Text
        Dim sw As System.IO.StreamWriter

        ' The two blocks test opposite conditions on texts that do not change in between, so
        ' exactly one runs. Each stops Timer1 and enables BtnOperation.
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
            ' Row 0 of ListView4 gives the observation and points for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' The elapsed count is the limit minus what remains. A limit of 45 with 40 left stores
            ' 5.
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
            ' A wrong answer scores from row 1 but still measures time from the limit in row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' The two branches add identical 15-column rows. Column order must match positions 0 to
        ' 14, which the writer below emits in that order.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                ' DES uses the same literal as Key and IV, with default CBC mode and PKCS7
                ' padding. The result is Base64 so it fits a pipe-separated line, since Base64
                ' never contains "|".
                Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider()
                des.Key = cle
                des.IV = cle
                Dim encryptor As ICryptoTransform = des.CreateEncryptor()
                Dim reponseChiffree As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                reponseCoder = Convert.ToBase64String(reponseChiffree)
                .SubItems.Add(reponseCoder)
                ' The expected answer gets the same encryption, which is deterministic: equal
                ' inputs always yield equal column text.
                Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New DESCryptoServiceProvider()
                des2.Key = cle2
                des2.IV = cle2
                Dim encryptor2 As ICryptoTransform = des2.CreateEncryptor()
                Dim reponseOkChiffree As Byte() = encryptor2.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkChiffree)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                ' Reste and ResteOk are saved as columns 13 and 14, whatever they currently hold.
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
                Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider()
                des.Key = cle
                des.IV = cle
                Dim encryptor As ICryptoTransform = des.CreateEncryptor()
                Dim reponseChiffree As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                reponseCoder = Convert.ToBase64String(reponseChiffree)
                .SubItems.Add(reponseCoder)
                Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New DESCryptoServiceProvider()
                des2.Key = cle2
                des2.IV = cle2
                Dim encryptor2 As ICryptoTransform = des2.CreateEncryptor()
                Dim reponseOkChiffree As Byte() = encryptor2.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkChiffree)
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

        ' The reset follows the row creation because the row reads these controls. Clearing
        ' Reponse fires Reponse_TextChanged, and the final line of the method disables BtnReponse
        ' again.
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

        ' Rewrites textfile1 from scratch with every ListView1 row. A row with fewer than 15
        ' fields makes the SubItems lookup throw.
        sw = New System.IO.StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        sw.Close()
        ' This must come after clearing Reponse so the button ends up disabled.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Moves to the next question: it restarts the countdown from ListView4, draws new numbers and
    ''' a random question row, and returns the controls to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim ResteA As Integer = (Int((20 * (Rnd() + 0))))
        Nombre2.Text = Int((100 * (Rnd() + 0))) + 1
        Nombre1.Text = (Nombre2.Text * ResteA)
        ' The index runs from 0 to Count-1; with 8 rows and Rnd 0.99 it is Int(7.92) = 7, the last
        ' row. Draws are independent, so repeats can occur.
        i = ListView5.Items.Count
        i = (Int((i * (Rnd() + 0))))
        EnglishQuestionDevoirHomonym = ListView5.Items(i)
        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text & EnglishQuestionDevoirHomonym.SubItems(1).Text
        ' The expected answer stays in Tampon1Ok, out of ReponseOk, until grading.
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Disabling BtnOperation keeps a single question active until it is answered or timed out.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        ' Reponse is usually already empty after the save, so no TextChanged is raised and
        ' BtnReponse stays off until typing.
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Counts the text in Chrono down by 1 per tick. At exactly 0 it grades the question as missed,
    ''' with the same row layout and file rewrite as BtnReponse_Click, then offers the next
    ''' question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim sw As System.IO.StreamWriter
        Chrono.Text -= 1
        ' The comparison converts the text to a number. The limit in ListView4 must be a positive
        ' whole number for the count to land on 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The learner's current text is still saved as the given answer. The outcome always
            ' comes from row 1, even when that text matches.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text & EnglishQuestionDevoirHomonym.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text & EnglishQuestionDevoirHomonym.SubItems(2).Text & ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The remaining count is 0 at timeout, so the stored time equals the full limit.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row as a submitted answer, so both paths write lines of
            ' one shape.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des As New DESCryptoServiceProvider()
                    des.Key = cle
                    des.IV = cle
                    Dim encryptor As ICryptoTransform = des.CreateEncryptor()
                    Dim reponseChiffree As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                    reponseCoder = Convert.ToBase64String(reponseChiffree)
                    .SubItems.Add(reponseCoder)
                    Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des2 As New DESCryptoServiceProvider()
                    des2.Key = cle2
                    des2.IV = cle2
                    Dim encryptor2 As ICryptoTransform = des2.CreateEncryptor()
                    Dim reponseOkChiffree As Byte() = encryptor2.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseOkChiffree)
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
                    Dim reponseBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des As New DESCryptoServiceProvider()
                    des.Key = cle
                    des.IV = cle
                    Dim encryptor As ICryptoTransform = des.CreateEncryptor()
                    Dim reponseChiffree As Byte() = encryptor.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                    reponseCoder = Convert.ToBase64String(reponseChiffree)
                    .SubItems.Add(reponseCoder)
                    Dim reponseOkBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des2 As New DESCryptoServiceProvider()
                    des2.Key = cle2
                    des2.IV = cle2
                    Dim encryptor2 As ICryptoTransform = des2.CreateEncryptor()
                    Dim reponseOkChiffree As Byte() = encryptor2.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseOkChiffree)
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

            ' The reset runs after the row is built. Clearing Reponse re-enables BtnReponse
            ' through TextChanged, which the end of this block reverses.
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
            sw = New System.IO.StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            sw.Close()
            BtnReponse.Enabled = False
            ' On timeout, this is where BtnOperation becomes available again.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Every change to Reponse re-enables submission, including a clear done from code. That is why
    ''' the saving paths disable BtnReponse after their resets.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
