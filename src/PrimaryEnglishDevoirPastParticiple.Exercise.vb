Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryEnglishDevoirPastParticiple
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens. It loads the five data files into ListView1 to ListView5 and fills
    ''' the header labels from fixed rows. It then draws a first question and starts the countdown,
    ''' so answering can begin right away.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirPastParticiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' None of the five Fill results is checked. A loader whose file is missing returns False
        ' and adds nothing, and the fixed-row lookups further down then throw.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\" + "GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\" + "Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\" + "Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\" + "OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Fill_TreeView5 here catches errors without any message. A missing question file only
        ' shows up when a question row is indexed below.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\" + "EnglishQuestionDevoirPastParticiple.txt", "|")

        '############### REMPLISSAGE LISTE DEROULANTE ####################################

        NiveauFait.Items.Add("Past Participle")

        ' CStr converts the Object returned by Items(0). The single "Past Participle" entry
        ' becomes the level stored in column 4 of every result row.
        NiveauFait.Text = CStr(NiveauFait.Items(0))
        '############### FIN REMPLISSAGE LISTE DEROULANTE ################################

        ImageRater.Visible = False

        ' The first pass hides all result feedback. The block after the draw hides it again and
        ' opens the answer box.
        ImageTrouver.Visible = False

        TexteRater.Visible = False

        TexteTrouver.Visible = False


        ' Chrono stays hidden until a question is drawn and its allowance loaded.
        Chrono.Visible = False

        TempsFini.Visible = False

        ' masquer is shown during setup and hidden once a question has been drawn.
        masquer.Visible = True

        ' BtnOperation, BtnReponse and Reponse are locked here. Only Reponse is reopened below,
        ' and BtnReponse waits for typing.
        BtnOperation.Enabled = False

        BtnReponse.Enabled = False

        Reponse.Enabled = False

        Reste.Visible = False
        ' Date.Now is turned into text using the current culture's format and becomes the first
        ' column of each saved row.
        DateDuJour.Text = Date.Now

        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from column 0 of row 2 of ListView2, and the lesson from column 2 of
        ' row 5 of ListView3. Lecon.txt therefore needs at least six lines for this form.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems.Item(0).Text
        LessonFait.Text = ListView3.Items.Item(5).SubItems.Item(2).Text

        ' This uses i as it stands before the draw. The draw below reassigns both i and the
        ' question.
        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)
        Timer1.Start()
        ' Row 0, column 2 of ListView4 is the time allowance. It is both the countdown start and
        ' the base for Temps.
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

        '############### PROGRAMME OPERATION #############################################
        Randomize()

        ' facteur runs from 0 to 19, and Nombre2 from 1 to 100. For example, Rnd 0.95 gives
        ' facteur 19, Rnd 0.004 gives Int(0.4) + 1 = 1, and Nombre1 = 1 × 19 = 19. CDbl turns the
        ' label text back into a number before multiplying.
        Dim facteur As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = CDbl(Nombre2.Text) * facteur

        ' i = Int(Count × Rnd()) falls between 0 and Count − 1. For example, 20 questions and Rnd
        ' 0.31 give row 6. An empty list makes the Item call throw.
        i = ListView5.Items.Count

        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)

        ' & joins fields 0 and 1 into the prompt. Field 3, kept in Tampon1Ok until grading, is the
        ' expected answer, so every question line needs at least four fields.
        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(0).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(3).Text

        '############### FIN PROGRAMME OPERATION ##########################################
        ImageRater.Visible = False

        ImageTrouver.Visible = False

        TexteRater.Visible = False

        TexteTrouver.Visible = False


        ' Second visibility pass: with a question on screen, the timeout notice and masquer are
        ' hidden, and the answer box and Chrono are shown.
        TempsFini.Visible = False

        masquer.Visible = False

        Reponse.Enabled = True

        BtnOperation.Enabled = False

        BtnReponse.Enabled = False

        Chrono.Visible = True

        ' The level list is locked once a question is in play.
        NiveauFait.Enabled = False

        Reste.Visible = False
        ' Reponse is normally empty on a new form, so this clear raises no TextChanged, and
        ' BtnReponse stays disabled.
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Loads pipe-delimited lines into ListView1, taking the first field as the item text and the
    ''' others as subitems. It returns True only when the file was opened and read to the end. Any
    ''' exception is caught silently, and the result is then False.
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim ValeurCouple() As String
        Dim NbreValeurCouple As New ArrayList()
        Dim bRet As Boolean = False
        Dim objItem As ListViewItem
        Dim objFicher As System.IO.StreamReader
        Dim SLigne As String
        Try
            SLigne = ""

            ' An empty path falls back to textfile1. The separator is forced to "|" whatever was
            ' passed.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            ' The StreamReader constructor throws on a missing file before File.Exists is reached,
            ' which sends control to the Catch with bRet still False.
            objFicher = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Loop Until stops after ReadLine returns Nothing, and the If inside skips that
                ' last Nothing. Two separators in a row give an empty column. Rows are added to
                ' whatever ListView1 already holds, so a second call would list them twice.
                Do
                    SLigne = objFicher.ReadLine()
                    If Not SLigne Is Nothing Then
                        ValeurCouple = SLigne.Split(sSeperator)
                        objItem = New ListViewItem(ValeurCouple)
                        ListView1.Items.Add(objItem)
                    End If
                Loop Until SLigne Is Nothing
                ' The reader is closed only on normal completion.
                objFicher.Close()
            End If
            bRet = True
        Catch objExp As Exception
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Same loader for ListView2, falling back to textfile2. Load reads the subject from its row 2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim ValeurCouple() As String
        Dim NbreValeurCouple As New ArrayList()
        Dim bRet As Boolean = False
        Dim objItem As ListViewItem
        Dim objFicher As System.IO.StreamReader
        Dim SLigne As String
        Try
            SLigne = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            objFicher = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    SLigne = objFicher.ReadLine()
                    If Not SLigne Is Nothing Then
                        ValeurCouple = SLigne.Split(sSeperator)
                        objItem = New ListViewItem(ValeurCouple)
                        ListView2.Items.Add(objItem)
                    End If
                Loop Until SLigne Is Nothing
                objFicher.Close()
            End If
            bRet = True
        Catch objExp As Exception
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Same loader for ListView3, falling back to textfile3. Load reads the lesson from its row 5.
    ''' </summary>
    Private Function Fill_TreeView3(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim ValeurCouple() As String
        Dim NbreValeurCouple As New ArrayList()
        Dim bRet As Boolean = False
        Dim objItem As ListViewItem
        Dim objFicher As System.IO.StreamReader
        Dim SLigne As String
        Try
            SLigne = ""

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            objFicher = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    SLigne = objFicher.ReadLine()
                    If Not SLigne Is Nothing Then
                        ValeurCouple = SLigne.Split(sSeperator)
                        objItem = New ListViewItem(ValeurCouple)
                        ListView3.Items.Add(objItem)
                    End If
                Loop Until SLigne Is Nothing
                objFicher.Close()
            End If
            bRet = True
        Catch objExp As Exception
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Same loader for ListView4, falling back to textfile4. Row 0 holds the success observation,
    ''' points and time allowance, and row 1 holds the failure observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim ValeurCouple() As String
        Dim NbreValeurCouple As New ArrayList()
        Dim bRet As Boolean = False
        Dim objItem As ListViewItem
        Dim objFicher As System.IO.StreamReader
        Dim SLigne As String
        Try
            SLigne = ""

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            objFicher = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    SLigne = objFicher.ReadLine()
                    If Not SLigne Is Nothing Then
                        ValeurCouple = SLigne.Split(sSeperator)
                        objItem = New ListViewItem(ValeurCouple)
                        ListView4.Items.Add(objItem)
                    End If
                Loop Until SLigne Is Nothing
                objFicher.Close()
            End If
            bRet = True
        Catch objExp As Exception
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Same loader for ListView5, falling back to textfile5. Each line is one question of at least
    ''' four fields.
    ''' </summary>
    Private Function Fill_TreeView5(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean

        Dim ValeurCouple() As String
        Dim NbreValeurCouple As New ArrayList()
        Dim bRet As Boolean = False
        Dim objItem As ListViewItem
        Dim objFicher As System.IO.StreamReader
        Dim SLigne As String
        Try
            SLigne = ""

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            objFicher = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    SLigne = objFicher.ReadLine()
                    If Not SLigne Is Nothing Then
                        ValeurCouple = SLigne.Split(sSeperator)
                        objItem = New ListViewItem(ValeurCouple)
                        ListView5.Items.Add(objItem)
                    End If
                Loop Until SLigne Is Nothing
                objFicher.Close()
            End If
            bRet = True
        Catch objExp As Exception
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Grades the typed answer against the expected one and shows the matching feedback. It then
    ''' adds one 15-column row to ListView1 and saves the whole list to textfile1. Timer1_Tick
    ''' repeats the recording part when the countdown ends.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        '################### VALEUR REPONSE OK ######################
        ReponseOk.Text = Tampon1Ok.Text

        ' EnonceFait is fields 1 and 2 of the question followed by the typed answer. ReponseEnonce
        ' uses the expected answer instead. Both are saved as plain text in columns 8 and 9.
        EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(2).Text & Reponse.Text

        ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(2).Text & ReponseOk.Text

        '#################### TRES BON TROUVER ####################################################
        If Reponse.Text = Tampon1Ok.Text Then

            ' Stopping the countdown keeps Chrono at the time left, which the Temps line reads.
            Timer1.Stop()

            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False

            Reponse.Enabled = False

            Reponse2.Enabled = False

            ' Nombre2 is made visible only on a correct answer.
            Nombre2.Visible = True
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False

            Reponse.Enabled = False


            ' BtnOperation is enabled so the pupil can draw another question.
            BtnOperation.Enabled = True

            ' Row 0 of ListView4 supplies the success observation and points.
            Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text

            Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text

            ' Temps is the allowance minus the time left, using explicit CDbl. For example, 30
            ' allowed and 18 left gives 12.
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - CDbl(Chrono.Text)

        End If

        ' The opposite test runs on the same unchanged text, so exactly one branch runs. The match
        ' is exact: case, spacing and accents must all agree.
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
            ' A wrong answer uses row 1 for the observation and points, while the allowance still
            ' comes from row 0.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - CDbl(Chrono.Text)

        End If

        '#################### PARTIE AJOUTER ####################################################

        ' ####################INITIALISER LA LISTE VIDE #########################################
        If ListView1.Items.Count = 0 Then

            ' The row is built in column order: date, user, subject, lesson, level and prompt,
            ' then the encrypted answers and the rest. The save loop relies on these 15 positions.
            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)

            '########################## DEBUTCODAGE 1 ########################################
            Dim reponseOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The key is the UTF-8 bytes of an 8-character string, which is exactly the 8 bytes
            ' DES requires. The same bytes serve as the IV.
            Dim testValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim testProvider1 As New DESCryptoServiceProvider
            testProvider1.Key = testValue1
            testProvider1.IV = testValue1
            ' The encryptor uses the provider's defaults, CBC mode with PKCS7 padding.
            Dim Transform1 As ICryptoTransform = testProvider1.CreateEncryptor

            ' Padding rounds up to whole 8-byte blocks: 5 bytes become 8 and encode to 12 Base64
            ' characters, while 10 bytes become 16 and encode to 24. An empty answer still gives
            ' one block.
            Dim result1 As Byte() = Transform1.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
            ' Base64 never contains '|', so the encrypted column cannot split the saved line.
            ' reponseCoder is not local and keeps the last value.
            reponseCoder = Convert.ToBase64String(result1)
            lvi.SubItems.Add(reponseCoder)

            '########################## DEBUTCODAGE 2 ########################################

            Dim reponseOkOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted the same way into column 7. Because the key and IV
            ' are fixed, a correct answer gives the same text in columns 6 and 7.
            Dim testValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim testProvider2 As New DESCryptoServiceProvider
            testProvider2.Key = testValue2
            testProvider2.IV = testValue2
            Dim Transform2 As ICryptoTransform = testProvider2.CreateEncryptor
            Dim resultok2 As Byte() = Transform2.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
            reponseOkCoder = Convert.ToBase64String(resultok2)
            lvi.SubItems.Add(reponseOkCoder)

            '########################## FIN CODAGE ########################################
            lvi.SubItems.Add(EnonceFait.Text)
            ' Observation, Temps, Point, Reste and ResteOk complete columns 9 to 14 in that order.
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reste.Text)
            ' ResteOk is added as it stands, because this handler never changes it.
            lvi.SubItems.Add(ResteOk.Text)

            ' This only drops the local reference. The item stays in ListView1.
            lvi = Nothing
        Else
            ' The same 15-column row with the same encryption as above, added when the list
            ' already has rows.
            Dim lviDeja As ListViewItem
            lviDeja = ListView1.Items.Add(DateDuJour.Text)
            lviDeja.SubItems.Add(NomUtilisateur.Text)
            lviDeja.SubItems.Add(MatiereFait.Text)
            lviDeja.SubItems.Add(LessonFait.Text)
            lviDeja.SubItems.Add(NiveauFait.Text)
            lviDeja.SubItems.Add(OperationFait.Text)

            '########################## DEBUTCODAGE 1 ########################################
            Dim reponseOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim testValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim testProvider1 As New DESCryptoServiceProvider
            testProvider1.Key = testValue1
            testProvider1.IV = testValue1
            Dim Transform1 As ICryptoTransform = testProvider1.CreateEncryptor

            Dim result1 As Byte() = Transform1.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
            reponseCoder = Convert.ToBase64String(result1)
            lviDeja.SubItems.Add(reponseCoder)

            '########################## DEBUTCODAGE 2 ########################################

            Dim reponseOkOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim testValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim testProvider2 As New DESCryptoServiceProvider
            testProvider2.Key = testValue2
            testProvider2.IV = testValue2
            Dim Transform2 As ICryptoTransform = testProvider2.CreateEncryptor
            Dim resultok2 As Byte() = Transform2.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
            reponseOkCoder = Convert.ToBase64String(resultok2)
            lviDeja.SubItems.Add(reponseOkCoder)

            '########################## FIN CODAGE ########################################
            lviDeja.SubItems.Add(EnonceFait.Text)
            lviDeja.SubItems.Add(ReponseEnonce.Text)
            lviDeja.SubItems.Add(Observation.Text)
            lviDeja.SubItems.Add(Temps.Text)
            lviDeja.SubItems.Add(Point.Text)
            lviDeja.SubItems.Add(Reste.Text)
            lviDeja.SubItems.Add(ResteOk.Text)

            lviDeja = Nothing
        End If
        '############### NETOYER LE DEBUT #######################################
        DateDuJour.Text = Date.Now

        ' Starts the reset for the next question. The date is refreshed so the next row gets its
        ' own timestamp.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""

        ' Clearing a non-empty Reponse fires Reponse_TextChanged, which enables BtnReponse again.
        ' The disable at the end of this handler undoes that.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        '################# NETOYER LE DEBUT ############################################
        Dim sw As StreamWriter = New StreamWriter(textfile1)
        ' The StreamWriter created above overwrites textfile1, so the full list is written again
        ' on every answer. Each row needs at least 15 columns, or SubItems(14) throws.
        For Each viGetpath As ListViewItem In ListView1.Items
            sw.WriteLine(viGetpath.Text & "|" & viGetpath.SubItems.Item(1).Text & "|" & viGetpath.SubItems.Item(2).Text & "|" & viGetpath.SubItems.Item(3).Text & "|" & viGetpath.SubItems.Item(4).Text & "|" & viGetpath.SubItems.Item(5).Text & "|" & viGetpath.SubItems.Item(6).Text & "|" & viGetpath.SubItems.Item(7).Text & "|" & viGetpath.SubItems.Item(8).Text & "|" & viGetpath.SubItems.Item(9).Text & "|" & viGetpath.SubItems.Item(10).Text & "|" & viGetpath.SubItems.Item(11).Text & "|" & viGetpath.SubItems.Item(12).Text & "|" & viGetpath.SubItems.Item(13).Text & "|" & viGetpath.SubItems.Item(14).Text)
        Next
        ' Closing the writer flushes the lines to disk.
        sw.Close()

        '############################### FIN PARTIE AJOUTER ############################
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Any text change, typed or done in code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws a new question using the same formulas as Load. It restarts the countdown from the
    ''' allowance and reopens the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Chrono is reset before any tick can run, so the new countdown starts from the full
        ' allowance and not from the previous question's leftover.
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
        '############### PROGRAMME OPERATION #############################################
        Randomize()

        ' Same ranges as in Load: facteur from 0 to 19, Nombre2 from 1 to 100, and Nombre1 =
        ' Nombre2 × facteur.
        Dim facteur As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = CDbl(Nombre2.Text) * facteur

        i = ListView5.Items.Count

        ' i runs from 0 to Count − 1. For example, 20 rows and Rnd 0.31 give row 6.
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirPastParticiple = ListView5.Items.Item(i)

        OperationFait.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(0).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text

        ' Tampon1Ok holds the new expected answer until grading.
        Tampon1Ok.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(3).Text

        '############### FIN PROGRAMME OPERATION #########################################
        ImageRater.Visible = False

        ImageTrouver.Visible = False

        TexteRater.Visible = False

        TexteTrouver.Visible = False


        TempsFini.Visible = False

        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True

        ' Reste is enabled here but kept hidden.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        Chrono.Visible = True
        ' Reponse is already empty after recording, so this clear usually raises no TextChanged,
        ' and BtnReponse stays off until the pupil types.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' The -= operator converts Chrono's text to a number, subtracts one and stores the result back
    ''' as text on every tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' The comparison with 0 is numeric. Timer1 stops here, so the timeout branch runs once per
        ' question.
        If Chrono.Text = 0 Then
            Timer1.Stop()



            '################### VALEUR REPONSE OK ######################
            ReponseOk.Text = Tampon1Ok.Text

            ' The answer typed so far goes into EnonceFait, and ReponseEnonce shows the expected
            ' answer.
            EnonceFait.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(2).Text & Reponse.Text

            ReponseEnonce.Text = EnglishQuestionDevoirPastParticiple.SubItems.Item(1).Text & EnglishQuestionDevoirPastParticiple.SubItems.Item(2).Text & ReponseOk.Text

            ' A timeout shows ImageRater together with TempsFini, while TexteRater keeps its
            ' current visibility.
            ImageRater.Visible = True

            TempsFini.Visible = True

            ImageTrouver.Visible = False

            TexteTrouver.Visible = False


            Reponse.Enabled = False
            ' The failure row of ListView4 applies. Temps works out to the full allowance, for
            ' example 30 − 0 = 30.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - CDbl(Chrono.Text)

            '################### PARTIE AJOUTER ####################################################
            If ListView1.Items.Count = 0 Then

                ' The same 15-column layout and encryption as in BtnReponse_Click, so timeout rows
                ' load back the same way.
                Dim lvi As ListViewItem
                lvi = ListView1.Items.Add(DateDuJour.Text)
                lvi.SubItems.Add(NomUtilisateur.Text)
                lvi.SubItems.Add(MatiereFait.Text)
                lvi.SubItems.Add(LessonFait.Text)
                lvi.SubItems.Add(NiveauFait.Text)
                lvi.SubItems.Add(OperationFait.Text)

                '########################## DEBUTCODAGE 1 ########################################
                Dim reponseOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' Same key and IV bytes, so the timed-out answer encrypts exactly as a graded one.
                Dim testValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim testProvider1 As New DESCryptoServiceProvider
                testProvider1.Key = testValue1
                testProvider1.IV = testValue1
                Dim Transform1 As ICryptoTransform = testProvider1.CreateEncryptor

                Dim result1 As Byte() = Transform1.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                reponseCoder = Convert.ToBase64String(result1)
                lvi.SubItems.Add(reponseCoder)

                '########################## DEBUTCODAGE 2 ########################################

                Dim reponseOkOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim testValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim testProvider2 As New DESCryptoServiceProvider
                testProvider2.Key = testValue2
                testProvider2.IV = testValue2
                Dim Transform2 As ICryptoTransform = testProvider2.CreateEncryptor
                Dim resultok2 As Byte() = Transform2.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(resultok2)
                lvi.SubItems.Add(reponseOkCoder)

                '########################## FIN CODAGE ########################################
                lvi.SubItems.Add(EnonceFait.Text)
                lvi.SubItems.Add(ReponseEnonce.Text)
                lvi.SubItems.Add(Observation.Text)
                lvi.SubItems.Add(Temps.Text)
                lvi.SubItems.Add(Point.Text)
                lvi.SubItems.Add(Reste.Text)
                lvi.SubItems.Add(ResteOk.Text)

                lvi = Nothing
            Else
                Dim lviDeja As ListViewItem
                lviDeja = ListView1.Items.Add(DateDuJour.Text)
                lviDeja.SubItems.Add(NomUtilisateur.Text)
                lviDeja.SubItems.Add(MatiereFait.Text)
                lviDeja.SubItems.Add(LessonFait.Text)
                lviDeja.SubItems.Add(NiveauFait.Text)
                lviDeja.SubItems.Add(OperationFait.Text)

                '########################## DEBUTCODAGE 1 ########################################
                Dim reponseOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim testValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim testProvider1 As New DESCryptoServiceProvider
                testProvider1.Key = testValue1
                testProvider1.IV = testValue1
                Dim Transform1 As ICryptoTransform = testProvider1.CreateEncryptor

                Dim result1 As Byte() = Transform1.TransformFinalBlock(reponseOctets, 0, reponseOctets.Length)
                reponseCoder = Convert.ToBase64String(result1)
                lviDeja.SubItems.Add(reponseCoder)

                '########################## DEBUTCODAGE 2 ########################################

                Dim reponseOkOctets As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim testValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim testProvider2 As New DESCryptoServiceProvider
                testProvider2.Key = testValue2
                testProvider2.IV = testValue2
                Dim Transform2 As ICryptoTransform = testProvider2.CreateEncryptor
                Dim resultok2 As Byte() = Transform2.TransformFinalBlock(reponseOkOctets, 0, reponseOkOctets.Length)
                reponseOkCoder = Convert.ToBase64String(resultok2)
                lviDeja.SubItems.Add(reponseOkCoder)

                '########################## FIN CODAGE ########################################
                lviDeja.SubItems.Add(EnonceFait.Text)
                lviDeja.SubItems.Add(ReponseEnonce.Text)
                lviDeja.SubItems.Add(Observation.Text)
                lviDeja.SubItems.Add(Temps.Text)
                lviDeja.SubItems.Add(Point.Text)
                lviDeja.SubItems.Add(Reste.Text)
                lviDeja.SubItems.Add(ResteOk.Text)

                lviDeja = Nothing
            End If

            ' Resets the working fields and the date for the next row.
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
            ' Rewrites textfile1 with the full list, using the same column order as the other
            ' save.
            Dim sw As StreamWriter = New StreamWriter(textfile1)
            For Each viGetpath As ListViewItem In ListView1.Items
                sw.WriteLine(viGetpath.Text & "|" & viGetpath.SubItems.Item(1).Text & "|" & viGetpath.SubItems.Item(2).Text & "|" & viGetpath.SubItems.Item(3).Text & "|" & viGetpath.SubItems.Item(4).Text & "|" & viGetpath.SubItems.Item(5).Text & "|" & viGetpath.SubItems.Item(6).Text & "|" & viGetpath.SubItems.Item(7).Text & "|" & viGetpath.SubItems.Item(8).Text & "|" & viGetpath.SubItems.Item(9).Text & "|" & viGetpath.SubItems.Item(10).Text & "|" & viGetpath.SubItems.Item(11).Text & "|" & viGetpath.SubItems.Item(12).Text & "|" & viGetpath.SubItems.Item(13).Text & "|" & viGetpath.SubItems.Item(14).Text)
            Next
            sw.Close()

            '################### FIN PARTIE AJOUTER ############################################
            BtnReponse.Enabled = False
            ' BtnOperation is the only way on after a timeout.
            BtnOperation.Enabled = True
        End If
    End Sub

End Class
