Imports System.Security.Cryptography
Imports System.IO
Imports System.Text


Partial Public Class PrimaryEnglishDevoirArticle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the five lists first because every later step indexes into them. ListView2 needs at
    ''' least three rows, ListView3 and ListView4 at least one row, and ListView5 at least one
    ''' question, or the indexing here throws.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirArticle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirArticle.txt", "|")
        'DOMAINE DU GROUPE DE COMPETENCE
        NiveauFait.Items.Add("Articles")

        ' Only one level is ever added, so the combo box always shows it and is disabled once a
        ' question is on screen.
        NiveauFait.Text = NiveauFait.Items(0)

        ' Puts the form in its idle state: no verdict images or texts, no countdown, the mask
        ' shown and all input disabled. The steps below then immediately switch it to the question
        ' state.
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

        ' The timestamp stored with a record is taken here and refreshed after each save, so it
        ' marks when the previous record was saved rather than when the answer was given.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Fixed positions: the third row of ListView2 and the third column of the first row of
        ' ListView3 give the labels written into every record.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(2).Text
        ' The row taken here is replaced once the random index is drawn below, so only the later
        ' assignment matters.
        EnglishQuestionDevoirArticle = ListView5.Items(i)

        Dim L As Integer
        Timer1.Start()

        ' Column 2 of ListView4's first row is the time limit in seconds, and Timer1_Tick counts
        ' it down in Chrono.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        ' Rnd is in [0,1), so L is 0..19 and Nombre2 is 1..100; for example, Nombre2 = 7 and L = 3
        ' gives Nombre1 = 21. The number fields are cleared after each record and never used in
        ' grading.
        L = Int(20 * Rnd + 0)
        Nombre2.Text = Int(100 * Rnd + 0) + 1
        Nombre1.Text = Nombre2.Text * L

        ' Int(Count * Rnd) gives an index from 0 to Count - 1; with 5 questions and Rnd = 0.93,
        ' Int(4.65) = 4, the last row.
        i = ListView5.Items.Count
        i = Int(i * Rnd + 0)

        EnglishQuestionDevoirArticle = ListView5.Items(i)

        ' Shows the question as columns 0, 1, 2 and 4 joined with no separator, so the file itself
        ' must carry any spaces. Column 3 is left out because it is the answer.
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ' Tampon1Ok keeps the expected answer out of sight until grading copies it into ReponseOk.
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Switches to the question state: mask hidden, answer box open, countdown visible and both
        ' buttons off until the user types.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        ' Clearing Reponse here only raises TextChanged if it already held text. On first load it
        ' is normally empty, so BtnReponse stays disabled.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads the file line by line, splitting each line on "|" into a ListView row whose first
    ''' field is the item text and whose remaining fields are subitems. It returns True once the
    ''' whole file is read. Any exception, including the one the StreamReader constructor raises for
    ''' a missing file, is swallowed, which leaves ListView1 partly or wholly empty and returns
    ''' False. The load handler ignores the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayColumns As String(), itemData As ListViewItem
        Dim arrayStore As New ArrayList
        Dim returnedValue As Boolean = False 'flag indicating if returning True or False
        Try
            Dim objStreamReader As System.IO.StreamReader
            Dim fileLine As String = ""
            ' An empty path falls back to textfile1; the separator argument is overwritten below,
            ' so "|" is always used.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing only at end of file, so empty lines still become
                ' one-column rows.
                Do
                    fileLine = objStreamReader.ReadLine
                    If fileLine Is Nothing = False Then
                        ' No quoting is recognised, so a "|" inside a field splits it into extra
                        ' columns and shifts the later columns.
                        arrayColumns = fileLine.Split(sSeperator)
                        itemData = New ListViewItem(arrayColumns)
                        ListView1.Items.Add(itemData)
                    End If
                Loop Until fileLine Is Nothing
                objStreamReader.Close()
            End If
            ' Rows already added stay in the list even when a later line throws.
            returnedValue = True
        Catch ex As Exception
        End Try
        Return returnedValue
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but into ListView2, with textfile2 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayColumns As String(), itemData As ListViewItem
        Dim arrayStore As New ArrayList
        Dim returnedValue As Boolean = False 'flag indicating if returning True or False
        Try
            Dim objStreamReader As System.IO.StreamReader
            Dim fileLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    fileLine = objStreamReader.ReadLine
                    If fileLine Is Nothing = False Then
                        arrayColumns = fileLine.Split(sSeperator)
                        itemData = New ListViewItem(arrayColumns)
                        ListView2.Items.Add(itemData)
                    End If
                Loop Until fileLine Is Nothing
                objStreamReader.Close()
            End If
            returnedValue = True
        Catch ex As Exception
        End Try
        Return returnedValue
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but into ListView3, with textfile3 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayColumns As String(), itemData As ListViewItem
        Dim arrayStore As New ArrayList
        Dim returnedValue As Boolean = False 'flag indicating if returning True or False
        Try
            Dim objStreamReader As System.IO.StreamReader
            Dim fileLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    fileLine = objStreamReader.ReadLine
                    If fileLine Is Nothing = False Then
                        arrayColumns = fileLine.Split(sSeperator)
                        itemData = New ListViewItem(arrayColumns)
                        ListView3.Items.Add(itemData)
                    End If
                Loop Until fileLine Is Nothing
                objStreamReader.Close()
            End If
            returnedValue = True
        Catch ex As Exception
        End Try
        Return returnedValue
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but into ListView4, with textfile4 as the fallback path.
    ''' Column 0 of each row is the outcome text, column 1 the points and column 2 the time limit.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayColumns As String(), itemData As ListViewItem
        Dim arrayStore As New ArrayList
        Dim returnedValue As Boolean = False 'flag indicating if returning True or False
        Try
            Dim objStreamReader As System.IO.StreamReader
            Dim fileLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    fileLine = objStreamReader.ReadLine
                    If fileLine Is Nothing = False Then
                        arrayColumns = fileLine.Split(sSeperator)
                        itemData = New ListViewItem(arrayColumns)
                        ListView4.Items.Add(itemData)
                    End If
                Loop Until fileLine Is Nothing
                objStreamReader.Close()
            End If
            returnedValue = True
        Catch ex As Exception
        End Try
        Return returnedValue
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but into ListView5, with textfile5 as the fallback path. Each
    ''' question row needs at least five columns, because columns 0 to 4 are read.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayColumns As String(), itemData As ListViewItem
        Dim arrayStore As New ArrayList
        Dim returnedValue As Boolean = False 'flag indicating if returning True or False
        Try
            Dim objStreamReader As System.IO.StreamReader
            Dim fileLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    fileLine = objStreamReader.ReadLine
                    If fileLine Is Nothing = False Then
                        arrayColumns = fileLine.Split(sSeperator)
                        itemData = New ListViewItem(arrayColumns)
                        ListView5.Items.Add(itemData)
                    End If
                Loop Until fileLine Is Nothing
                objStreamReader.Close()
            End If
            returnedValue = True
        Catch ex As Exception
        End Try
        Return returnedValue
    End Function


    ''' <summary>
    ''' Grades the typed answer, records it and saves the whole log. It is enabled only after
    ''' Reponse changes, and it leaves BtnOperation enabled so the next question can be drawn.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text

        ' The check compares the strings directly with no trimming, so a trailing space makes the
        ' answer wrong. Because the test and the one below are exact opposites, exactly one of
        ' them runs.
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

            ' Row 0 of ListView4 supplies the observation and points for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the limit minus the seconds left, with the strings converted to
            ' numbers implicitly; with a limit of 60 and 42 left, Temps is 18.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' A wrong answer takes its observation and points from row 1 of ListView4, but still takes
        ' the time limit from row 0.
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

        ' Both branches build the same 15-column row: date, user, the two labels, level, question,
        ' encrypted user answer, encrypted expected answer, the two sentences, observation, time,
        ' points, Reste and ResteOk. A layout change must be made in both branches and in
        ' Timer1_Tick.
        If ListView1.Items.Count = 0 Then
            Dim ListViewItem1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ListViewItem1.SubItems.Add(NomUtilisateur.Text)
            ListViewItem1.SubItems.Add(MatiereFait.Text)
            ListViewItem1.SubItems.Add(LessonFait.Text)
            ListViewItem1.SubItems.Add(NiveauFait.Text)
            ListViewItem1.SubItems.Add(OperationFait.Text)

            ' The answer is UTF-8 encoded, then DES-encrypted in the provider's default CBC mode
            ' with padding, so even an empty answer yields 8 bytes.
            Dim reponseEncode As Byte()
            reponseEncode = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

            Dim clef As Byte()
            ' DES takes only a 64-bit key, so the string must encode to exactly 8 bytes or the Key
            ' setter throws. The same bytes serve as the IV.
            clef = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim ObjetCryptage As New DESCryptoServiceProvider()
            ObjetCryptage.Key = clef
            ObjetCryptage.IV = clef

            Dim Encrypteur As ICryptoTransform
            Encrypteur = ObjetCryptage.CreateEncryptor()

            Dim reponseEncodeConverti As Byte()
            reponseEncodeConverti = Encrypteur.TransformFinalBlock(reponseEncode, 0, reponseEncode.Length)

            ' Base64 output never contains "|", so the encrypted columns cannot break the file's
            ' separator. A 2-byte answer pads to 8 bytes, which gives 12 characters.
            reponseCoder = Convert.ToBase64String(reponseEncodeConverti)

            ListViewItem1.SubItems.Add(reponseCoder)

            ' Encrypts the expected answer the same way, with a fresh provider and the same key
            ' and IV.
            Dim reponseEncode1 As Byte()
            reponseEncode1 = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim clef1 As Byte()
            clef1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim ObjetCryptage1 As New DESCryptoServiceProvider()
            ObjetCryptage1.Key = clef1
            ObjetCryptage1.IV = clef1

            Dim Encrypteur1 As ICryptoTransform
            Encrypteur1 = ObjetCryptage1.CreateEncryptor()

            Dim reponseEncodeConverti1 As Byte()
            reponseEncodeConverti1 = Encrypteur1.TransformFinalBlock(reponseEncode1, 0, reponseEncode1.Length)

            reponseOkCoder = Convert.ToBase64String(reponseEncodeConverti1)

            ListViewItem1.SubItems.Add(reponseOkCoder)

            ' The two sentences, observation, time and points are stored as plain text.
            ListViewItem1.SubItems.Add(EnonceFait.Text)
            ListViewItem1.SubItems.Add(ReponseEnonce.Text)
            ListViewItem1.SubItems.Add(Observation.Text)
            ListViewItem1.SubItems.Add(Temps.Text)
            ListViewItem1.SubItems.Add(Point.Text)
            ' Reste and ResteOk are written as they stand; this form only hides, enables or clears
            ' Reste and never fills either field.
            ListViewItem1.SubItems.Add(Reste.Text)
            ListViewItem1.SubItems.Add(ResteOk.Text)
            ListViewItem1 = Nothing
        Else
            Dim ListViewItem1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ListViewItem1.SubItems.Add(NomUtilisateur.Text)
            ListViewItem1.SubItems.Add(MatiereFait.Text)
            ListViewItem1.SubItems.Add(LessonFait.Text)
            ListViewItem1.SubItems.Add(NiveauFait.Text)
            ListViewItem1.SubItems.Add(OperationFait.Text)

            Dim reponseEncode As Byte()
            reponseEncode = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

            Dim clef As Byte()
            clef = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim ObjetCryptage As New DESCryptoServiceProvider()
            ObjetCryptage.Key = clef
            ObjetCryptage.IV = clef

            Dim Encrypteur As ICryptoTransform
            Encrypteur = ObjetCryptage.CreateEncryptor()

            Dim reponseEncodeConverti As Byte()
            reponseEncodeConverti = Encrypteur.TransformFinalBlock(reponseEncode, 0, reponseEncode.Length)

            reponseCoder = Convert.ToBase64String(reponseEncodeConverti)

            ListViewItem1.SubItems.Add(reponseCoder)

            Dim reponseEncode1 As Byte()
            reponseEncode1 = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim clef1 As Byte()
            clef1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            Dim ObjetCryptage1 As New DESCryptoServiceProvider()
            ObjetCryptage1.Key = clef1
            ObjetCryptage1.IV = clef1

            Dim Encrypteur1 As ICryptoTransform
            Encrypteur1 = ObjetCryptage1.CreateEncryptor()

            Dim reponseEncodeConverti1 As Byte()
            reponseEncodeConverti1 = Encrypteur1.TransformFinalBlock(reponseEncode1, 0, reponseEncode1.Length)

            reponseOkCoder = Convert.ToBase64String(reponseEncodeConverti1)

            ListViewItem1.SubItems.Add(reponseOkCoder)

            ListViewItem1.SubItems.Add(EnonceFait.Text)
            ListViewItem1.SubItems.Add(ReponseEnonce.Text)
            ListViewItem1.SubItems.Add(Observation.Text)
            ListViewItem1.SubItems.Add(Temps.Text)
            ListViewItem1.SubItems.Add(Point.Text)
            ListViewItem1.SubItems.Add(Reste.Text)
            ListViewItem1.SubItems.Add(ResteOk.Text)
            ListViewItem1 = Nothing
        End If

        ' Prepares the date and user for the next record before the form is cleared.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' Clearing Reponse fires Reponse_TextChanged, which re-enables BtnReponse. The disable at
        ' the end of this method therefore has to come after this line.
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

        ' Opening the StreamWriter this way overwrites textfile1, so the file always holds exactly
        ' the rows of ListView1, including the rows loaded at start.
        Dim objstreamwriter As New StreamWriter(textfile1)

        'parcours de tous les éléments de la listview1
        For Each lvi As ListViewItem In ListView1.Items
            ' Reads subitems 1 to 14 of every row, so every row in ListView1 must have 15 columns.
            ' A row loaded from a line with fewer fields makes this throw.
            objstreamwriter.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" _
            & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" _
            & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" _
            & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" _
            & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" _
            & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
        Next

        objstreamwriter.Close()
        ' Must follow the clearing of Reponse above, which re-enabled the button through
        ' TextChanged.
        BtnReponse.Enabled = False
    End Sub
    ''' <summary>
    ''' Draws the next question exactly as the load handler does and restarts the countdown from the
    ''' limit in row 0 of ListView4.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim op As Integer
        Timer1.Start()

        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        ' op is 0..19 and Nombre2 is 1..100, so Nombre1 is a multiple of Nombre2 between 0 and
        ' 1900.
        op = Int(20 * Rnd + 0)
        Nombre2.Text = Int(100 * Rnd + 0) + 1
        Nombre1.Text = Nombre2.Text * op

        i = ListView5.Items.Count
        ' Rnd is below 1, so the index never reaches Count. An empty ListView5 gives index 0, and
        ' the lookup throws.
        i = Int(i * Rnd + 0)

        EnglishQuestionDevoirArticle = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Both buttons stay off until the user types, which re-enables BtnReponse through
        ' Reponse_TextChanged.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        ' Reste is cleared so it cannot carry a value into the next record.
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Runs on each timer interval and counts Chrono down by one. At zero, it records the question
    ''' as failed in the same 15-column layout that BtnReponse_Click uses.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented, and stored back as text, so it must
        ' hold an integer or this throws.
        Chrono.Text -= 1
        ' The test is for exactly zero. Stopping the timer first keeps later ticks from running
        ' the count below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' A timeout always uses row 1 of ListView4, and Temps becomes the full limit because
            ' Chrono is 0; a limit of 60 gives 60.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' TexteRater is not shown on a timeout; TempsFini is shown with ImageRater instead.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches build the same row as in BtnReponse_Click, with the user answer being
            ' whatever was typed before time ran out, possibly empty.
            If ListView1.Items.Count = 0 Then
                Dim ListViewItem1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                ListViewItem1.SubItems.Add(NomUtilisateur.Text)
                ListViewItem1.SubItems.Add(MatiereFait.Text)
                ListViewItem1.SubItems.Add(LessonFait.Text)
                ListViewItem1.SubItems.Add(NiveauFait.Text)
                ListViewItem1.SubItems.Add(OperationFait.Text)

                Dim reponseEncode As Byte()
                reponseEncode = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                Dim clef As Byte()
                clef = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim ObjetCryptage As New DESCryptoServiceProvider()
                ObjetCryptage.Key = clef
                ObjetCryptage.IV = clef

                Dim Encrypteur As ICryptoTransform
                Encrypteur = ObjetCryptage.CreateEncryptor()

                Dim reponseEncodeConverti As Byte()
                reponseEncodeConverti = Encrypteur.TransformFinalBlock(reponseEncode, 0, reponseEncode.Length)

                reponseCoder = Convert.ToBase64String(reponseEncodeConverti)

                ListViewItem1.SubItems.Add(reponseCoder)

                Dim reponseEncode1 As Byte()
                reponseEncode1 = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim clef1 As Byte()
                clef1 = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim ObjetCryptage1 As New DESCryptoServiceProvider()
                ObjetCryptage1.Key = clef1
                ObjetCryptage1.IV = clef1

                Dim Encrypteur1 As ICryptoTransform
                Encrypteur1 = ObjetCryptage1.CreateEncryptor()

                Dim reponseEncodeConverti1 As Byte()
                reponseEncodeConverti1 = Encrypteur1.TransformFinalBlock(reponseEncode1, 0, reponseEncode1.Length)

                reponseOkCoder = Convert.ToBase64String(reponseEncodeConverti1)

                ListViewItem1.SubItems.Add(reponseOkCoder)

                ListViewItem1.SubItems.Add(EnonceFait.Text)
                ListViewItem1.SubItems.Add(ReponseEnonce.Text)
                ListViewItem1.SubItems.Add(Observation.Text)
                ListViewItem1.SubItems.Add(Temps.Text)
                ListViewItem1.SubItems.Add(Point.Text)
                ListViewItem1.SubItems.Add(Reste.Text)
                ListViewItem1.SubItems.Add(ResteOk.Text)
                ListViewItem1 = Nothing
            Else
                Dim ListViewItem1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                ListViewItem1.SubItems.Add(NomUtilisateur.Text)
                ListViewItem1.SubItems.Add(MatiereFait.Text)
                ListViewItem1.SubItems.Add(LessonFait.Text)
                ListViewItem1.SubItems.Add(NiveauFait.Text)
                ListViewItem1.SubItems.Add(OperationFait.Text)

                Dim reponseEncode As Byte()
                reponseEncode = UTF8Encoding.UTF8.GetBytes(Reponse.Text)

                Dim clef As Byte()
                clef = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim ObjetCryptage As New DESCryptoServiceProvider()
                ObjetCryptage.Key = clef
                ObjetCryptage.IV = clef

                Dim Encrypteur As ICryptoTransform
                Encrypteur = ObjetCryptage.CreateEncryptor()

                Dim reponseEncodeConverti As Byte()
                reponseEncodeConverti = Encrypteur.TransformFinalBlock(reponseEncode, 0, reponseEncode.Length)

                reponseCoder = Convert.ToBase64String(reponseEncodeConverti)

                ListViewItem1.SubItems.Add(reponseCoder)

                Dim reponseEncode1 As Byte()
                reponseEncode1 = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim clef1 As Byte()
                clef1 = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim ObjetCryptage1 As New DESCryptoServiceProvider()
                ObjetCryptage1.Key = clef1
                ObjetCryptage1.IV = clef1

                Dim Encrypteur1 As ICryptoTransform
                Encrypteur1 = ObjetCryptage1.CreateEncryptor()

                Dim reponseEncodeConverti1 As Byte()
                reponseEncodeConverti1 = Encrypteur1.TransformFinalBlock(reponseEncode1, 0, reponseEncode1.Length)

                reponseOkCoder = Convert.ToBase64String(reponseEncodeConverti1)

                ListViewItem1.SubItems.Add(reponseOkCoder)

                ListViewItem1.SubItems.Add(EnonceFait.Text)
                ListViewItem1.SubItems.Add(ReponseEnonce.Text)
                ListViewItem1.SubItems.Add(Observation.Text)
                ListViewItem1.SubItems.Add(Temps.Text)
                ListViewItem1.SubItems.Add(Point.Text)
                ListViewItem1.SubItems.Add(Reste.Text)
                ListViewItem1.SubItems.Add(ResteOk.Text)
                ListViewItem1 = Nothing
            End If

            ' Prepares the date and user for the next record before the form is cleared.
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


            ' Rewrites textfile1 from every row of ListView1, as BtnReponse_Click does.
            Dim objstreamwriter As New StreamWriter(textfile1)

            'parcours de tous les éléments de la listview1
            For Each lvi As ListViewItem In ListView1.Items
                objstreamwriter.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" _
                & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" _
                & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" _
                & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" _
                & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" _
                & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
            Next

            objstreamwriter.Close()

            ' Clearing Reponse above re-enabled BtnReponse through TextChanged, so it is turned
            ' off again here. BtnOperation is enabled so the next question can be drawn.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, including clearing it in code, enables grading. That is why
    ''' each handler that clears Reponse disables BtnReponse afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
