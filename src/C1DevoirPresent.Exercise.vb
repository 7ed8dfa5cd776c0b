Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing
Partial Public Class C1DevoirPresent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the session on start-up. It loads the results log, the subject, the lesson, the
    ''' scoring options and the question bank from pipe-separated files into ListView1 to ListView5.
    ''' It then draws a first question and starts the countdown. All later steps read those lists by
    ''' fixed row and column positions, so a file that fails to load leaves its list empty and the
    ''' first such read throws.
    ''' </summary>
    Private Sub C1DevoirPresent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 holds the log of earlier answers. After every answer all of its rows are
        ' written back to textfile1, so each row loaded here must carry at least fifteen fields.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 holds the scoring rules. Row 0 gives the observation, the points and the
        ' countdown start for a correct answer. Row 1 gives the observation and the points for a
        ' wrong or late answer.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Each question row needs at least five fields. Field 3 is the expected answer, and fields
        ' 0, 1, 2 and 4 make up the prompt.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPresent.txt", "|")

        ' The level list gets a single entry, which is selected here and locked further down, so
        ' every logged row records this same level.
        NiveauFait.Items.Add("Present tense")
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
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject file needs at least three lines, and the lesson file needs at least four
        ' lines with three fields each; otherwise these reads throw during Load.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(3).SubItems(2).Text

        EnglishQuestionDevoirArticle = ListView5.Items(i)
        Timer1.Start()
        ' The countdown starts from the limit in row 0, field 2, and Timer1_Tick lowers it by one
        ' on each tick.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Const NombreMax As Integer = 20
        Dim Nombre3 As Integer
        Randomize()
        ' Int(20 * Rnd()) gives 0 to 19 and Int(100 * Rnd()) + 1 gives 1 to 100. For example, Rnd
        ' values of 0.37 and 0.504 give Nombre3 = 7 and Nombre2 = 51, so Nombre1 shows 357 after
        ' the implicit text-to-number conversion.
        Nombre3 = Int(NombreMax * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Nombre3

        i = ListView5.Items.Count
        ' Int(Count * Rnd()) stays within 0 to Count - 1 because Rnd is below 1. With 40 questions
        ' and Rnd = 0.99 the index is Int(39.6) = 39, the last row. An empty question bank makes
        ' the next line throw.
        i = (Int(i * (Rnd() + 0)))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        ' The prompt joins fields 0, 1, 2 and 4 with no separator. Field 3 is held back in
        ' Tampon1Ok as the expected answer for BtnReponse_Click and Timer1_Tick.
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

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

        ' Setting Reponse to an empty string raises TextChanged only if the box held text. If it
        ' does, Reponse_TextChanged enables BtnReponse.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Reads one pipe-separated text file into ListView1, one item per line. Returns True only when
    ''' the whole file was read. Any exception is swallowed, so the caller gets False and keeps
    ''' whatever rows were added before the failure.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aTextLine As String
        Dim oValueList As New ArrayList
        Dim boolFill_TreeView As Boolean = False
        Dim aListItem As ListViewItem
        Dim objReader As StreamReader
        Dim aValues() As String
        Try
            aTextLine = ""
            If Len(sPath) = 0 Then
                ' An empty path falls back to the textfile1 field.
                sPath = textfile1
            End If
            ' The separator argument is replaced here, so every call splits on the pipe character
            ' whatever the caller passed.
            sSeperator = "|"
            ' The reader is opened before the existence check. A missing file therefore throws
            ' here, the empty Catch absorbs it, the list is left untouched and the function
            ' returns False.
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ' Für die Dateneinholung setzen wir den ListView in den View Modus - aber nur kurz
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    aTextLine = objReader.ReadLine()
                    If aTextLine IsNot Nothing Then
                        aValues = aTextLine.Split(sSeperator)
                        ' The first field becomes the item text and the remaining fields become
                        ' subitems. A line without a pipe yields a one-column item, and an empty
                        ' line yields an item with empty text.
                        aListItem = New ListViewItem(aValues)
                        ListView1.Items.Add(aListItem)
                    End If

                Loop Until aTextLine Is Nothing
                objReader.Close()
            End If
            boolFill_TreeView = True
        Catch exc As Exception
        Finally
        End Try
        Return boolFill_TreeView

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView2 and falling back to textfile2 when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aTextLine As String
        Dim oValueList As New ArrayList
        Dim boolFill_TreeView2 As Boolean = False
        Dim aListItem As ListViewItem
        Dim objReader As StreamReader
        Dim aValues() As String
        Try
            aTextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    aTextLine = objReader.ReadLine()
                    If aTextLine IsNot Nothing Then
                        aValues = aTextLine.Split(sSeperator)
                        aListItem = New ListViewItem(aValues)
                        ListView2.Items.Add(aListItem)
                    End If

                Loop Until aTextLine Is Nothing
                objReader.Close()
            End If
            boolFill_TreeView2 = True
        Catch exc As Exception
        Finally
        End Try
        Return boolFill_TreeView2

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView3 and falling back to textfile3 when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aTextLine As String
        Dim oValueList As New ArrayList
        Dim boolFill_TreeView3 As Boolean = False
        Dim aListItem As ListViewItem
        Dim objReader As StreamReader
        Dim aValues() As String
        Try
            aTextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ' Für die Dateneinholung setzen wir den ListView in den View Modus - aber nur kurz
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    aTextLine = objReader.ReadLine()
                    If aTextLine IsNot Nothing Then
                        aValues = aTextLine.Split(sSeperator)
                        aListItem = New ListViewItem(aValues)
                        ListView3.Items.Add(aListItem)
                    End If

                Loop Until aTextLine Is Nothing
                objReader.Close()
            End If
            boolFill_TreeView3 = True
        Catch exc As Exception
        Finally
        End Try
        Return boolFill_TreeView3

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView4 and falling back to textfile4 when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aTextLine As String
        Dim oValueList As New ArrayList
        Dim boolFill_TreeView4 As Boolean = False
        Dim aListItem As ListViewItem
        Dim objReader As StreamReader
        Dim aValues() As String
        Try
            aTextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ' Für die Dateneinholung setzen wir den ListView in den View Modus - aber nur kurz
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    aTextLine = objReader.ReadLine()
                    If aTextLine IsNot Nothing Then
                        aValues = aTextLine.Split(sSeperator)
                        aListItem = New ListViewItem(aValues)
                        ListView4.Items.Add(aListItem)
                    End If

                Loop Until aTextLine Is Nothing
                objReader.Close()
            End If
            boolFill_TreeView4 = True
        Catch exc As Exception
        Finally
        End Try
        Return boolFill_TreeView4

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView5 (the question bank) and falling back to
    ''' textfile5 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aTextLine As String
        Dim oValueList As New ArrayList
        Dim boolFill_TreeView5 As Boolean = False
        Dim aListItem As ListViewItem
        Dim objReader As StreamReader
        Dim aValues() As String
        Try
            aTextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ' Für die Dateneinholung setzen wir den ListView in den View Modus - aber nur kurz
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    aTextLine = objReader.ReadLine()
                    If aTextLine IsNot Nothing Then
                        aValues = aTextLine.Split(sSeperator)
                        aListItem = New ListViewItem(aValues)
                        ListView5.Items.Add(aListItem)
                    End If

                Loop Until aTextLine Is Nothing
                objReader.Close()
            End If
            boolFill_TreeView5 = True
        Catch exc As Exception
        Finally
        End Try
        Return boolFill_TreeView5

    End Function

    ''' <summary>
    ''' Grades the typed answer, shows the outcome, appends a log row and rewrites the log file.
    ''' Once it finishes, only BtnOperation can move on to the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Builds two full sentences from field 1, an answer and field 4: one with the typed answer
        ' and one with the expected answer. For example, "She " + "go" + " to school." against
        ' "She " + "goes" + " to school." shows the learner the difference.
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        ' The comparison is an exact, case-sensitive string match with no trimming, so "Goes" or
        ' "goes " counts as wrong against "goes".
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

            ' A correct answer takes the observation and points from scoring row 0.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Time used is the limit minus the remaining count, after implicit numeric conversion.
            ' For example, a limit of 30 with 18 left records 12.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
        End If

        ' This is the opposite test on the same unchanged text, so exactly one of the two blocks
        ' runs.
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

            ' A wrong answer takes the observation and points from scoring row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)

        End If

        ' Whether the log is empty or not, the appended row has the same fifteen columns. In order
        ' they are: date, user, subject, lesson, level, prompt, encoded typed answer, encoded
        ' expected answer, typed sentence, expected sentence, observation, time, points, Reste and
        ' ResteOk.
        If (ListView1.Items.Count = 0) Then
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            ' The typed answer is turned into UTF-8 bytes and DES-encrypted. Both key and IV are
            ' the eight bytes of a fixed literal, which matches the 8-byte DES key size. The
            ' result is stored as Base64 so it fits in a pipe-separated text line.
            Dim plainText As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim desEncrypter As ICryptoTransform = des.CreateEncryptor()
            ' The provider's default CBC mode with PKCS7 padding rounds the output up to the next
            ' multiple of 8 bytes. A 4-byte answer becomes 8 bytes, or 12 Base64 characters, and
            ' an empty answer still produces one full 8-byte block.
            Dim cipherText As Byte() = desEncrypter.TransformFinalBlock(plainText, 0, plainText.Length)
            reponseCoder = Convert.ToBase64String(cipherText)
            item.SubItems.Add(reponseCoder)

            ' The expected answer is encoded the same way, with the same key and IV, so both
            ' columns can be decoded by the same routine.
            Dim plainText2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim desEncrypter2 As ICryptoTransform = des2.CreateEncryptor()
            Dim cipherText2 As Byte() = desEncrypter2.TransformFinalBlock(plainText2, 0, plainText2.Length)
            reponseOkCoder = Convert.ToBase64String(cipherText2)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste and ResteOk are logged exactly as they stand; nothing in this handler sets
            ' them before this point.
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        Else
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            Dim plainText As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim desEncrypter As ICryptoTransform = des.CreateEncryptor()
            Dim cipherText As Byte() = desEncrypter.TransformFinalBlock(plainText, 0, plainText.Length)
            reponseCoder = Convert.ToBase64String(cipherText)
            item.SubItems.Add(reponseCoder)

            Dim plainText2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2
            Dim desEncrypter2 As ICryptoTransform = des2.CreateEncryptor()
            Dim cipherText2 As Byte() = desEncrypter2.TransformFinalBlock(plainText2, 0, plainText2.Length)
            reponseOkCoder = Convert.ToBase64String(cipherText2)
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
        ' The date and user are refreshed so the next logged row gets a current timestamp.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse can raise TextChanged, which re-enables BtnReponse. This is why
        ' BtnReponse is disabled again at the very end.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The StreamWriter replaces textfile1 with every row in ListView1, joined by pipes in the
        ' same layout Fill_TreeView reads. Every row needs fifteen columns or the write throws. A
        ' pipe inside any field would split into extra columns on the next load.
        Dim sw As New IO.StreamWriter(textfile1)
        For Each commandeImprim As ListViewItem In ListView1.Items
            sw.WriteLine(commandeImprim.Text & "|" & commandeImprim.SubItems(1).Text & "|" & commandeImprim.SubItems(2).Text & "|" & commandeImprim.SubItems(3).Text & "|" & commandeImprim.SubItems(4).Text & "|" & commandeImprim.SubItems(5).Text & "|" & commandeImprim.SubItems(6).Text & "|" & commandeImprim.SubItems(7).Text & "|" & commandeImprim.SubItems(8).Text & "|" & commandeImprim.SubItems(9).Text & "|" & commandeImprim.SubItems(10).Text & "|" & commandeImprim.SubItems(11).Text & "|" & commandeImprim.SubItems(12).Text & "|" & commandeImprim.SubItems(13).Text & "|" & commandeImprim.SubItems(14).Text)
        Next
        sw.Close()
        ' This must stay after the clearing of Reponse above, or the TextChanged handler would
        ' leave the submit button enabled.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next question with the same steps Load uses: reset the countdown, draw numbers
    ''' and a random question row, then unlock the answer box while both buttons stay disabled.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Const NombreMax As Integer = 20
        Dim Nombre3 As Integer
        Randomize()
        Nombre3 = Int(NombreMax * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Nombre3

        i = ListView5.Items.Count
        ' Same index range as in Load, 0 to Count - 1. A question may repeat, because earlier
        ' picks are not excluded.
        i = (Int(i * (Rnd() + 0)))
        EnglishQuestionDevoirArticle = ListView5.Items(i)
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems(0).Text & EnglishQuestionDevoirArticle.SubItems(1).Text & EnglishQuestionDevoirArticle.SubItems(2).Text & EnglishQuestionDevoirArticle.SubItems(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden, and its text is cleared so the next logged row starts
        ' empty.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        ' After a submit Reponse is already empty, so this assignment normally raises no
        ' TextChanged event, and the submit button stays disabled until the learner types.
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts down on each Timer1 tick by converting the label text to a number and back. At zero
    ''' it records the question as missed, with the same logging and file rewrite as
    ''' BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' The numeric comparison treats "0" as zero. A limit that is not a whole number would step
        ' past zero without matching.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' The sentences use whatever partial text the learner had typed when time ran out.
            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & Reponse.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems(1).Text & ReponseOk.Text & EnglishQuestionDevoirArticle.SubItems(4).Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout is always scored with scoring row 1, whatever was typed. The recorded time
            ' is the full limit, for example 30 - 0 = 30.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)

            ' Appends the same fifteen-column row as BtnReponse_Click, with the same DES encoding
            ' of both answers.
            If (ListView1.Items.Count = 0) Then
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)
                Dim plainText As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                des.Key = key
                des.IV = key
                Dim desEncrypter As ICryptoTransform = des.CreateEncryptor()
                Dim cipherText As Byte() = desEncrypter.TransformFinalBlock(plainText, 0, plainText.Length)
                reponseCoder = Convert.ToBase64String(cipherText)
                item.SubItems.Add(reponseCoder)

                Dim plainText2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                des2.Key = key2
                des2.IV = key2
                Dim desEncrypter2 As ICryptoTransform = des2.CreateEncryptor()
                Dim cipherText2 As Byte() = desEncrypter2.TransformFinalBlock(plainText2, 0, plainText2.Length)
                reponseOkCoder = Convert.ToBase64String(cipherText2)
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
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)
                Dim plainText As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                des.Key = key
                des.IV = key
                Dim desEncrypter As ICryptoTransform = des.CreateEncryptor()
                Dim cipherText As Byte() = desEncrypter.TransformFinalBlock(plainText, 0, plainText.Length)
                reponseCoder = Convert.ToBase64String(cipherText)
                item.SubItems.Add(reponseCoder)

                Dim plainText2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                des2.Key = key2
                des2.IV = key2
                Dim desEncrypter2 As ICryptoTransform = des2.CreateEncryptor()
                Dim cipherText2 As Byte() = desEncrypter2.TransformFinalBlock(plainText2, 0, plainText2.Length)
                reponseOkCoder = Convert.ToBase64String(cipherText2)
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

            ' The whole log is rewritten to textfile1, under the same fifteen-column rule as after
            ' a manual submit.
            Dim sw As New IO.StreamWriter(textfile1)
            For Each commandeImprim As ListViewItem In ListView1.Items
                sw.WriteLine(commandeImprim.Text & "|" & commandeImprim.SubItems(1).Text & "|" & commandeImprim.SubItems(2).Text & "|" & commandeImprim.SubItems(3).Text & "|" & commandeImprim.SubItems(4).Text & "|" & commandeImprim.SubItems(5).Text & "|" & commandeImprim.SubItems(6).Text & "|" & commandeImprim.SubItems(7).Text & "|" & commandeImprim.SubItems(8).Text & "|" & commandeImprim.SubItems(9).Text & "|" & commandeImprim.SubItems(10).Text & "|" & commandeImprim.SubItems(11).Text & "|" & commandeImprim.SubItems(12).Text & "|" & commandeImprim.SubItems(13).Text & "|" & commandeImprim.SubItems(14).Text)
            Next
            sw.Close()
            ' Disabling submit after Reponse was cleared keeps the late answer from being sent.
            ' Enabling BtnOperation leaves the next question as the only way forward.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables submit, including changes made in code. Every handler
    ''' that clears Reponse therefore disables BtnReponse afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
