Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirPluriel
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens: it fills the five lists from their pipe-separated files, sets
    ''' the fixed header fields, then picks the first question and starts the countdown, leaving the
    ''' form in the same state BtnOperation_Click sets up for each later question.
    ''' </summary>
    Private Sub PrimaryDevoirPluriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        '=============================================
        ' Pour permettre le remplissage du fichier résultat
        '=============================================

        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")


        '================remplissage des différents fichiers====================

        Me.Text = My.Application.Info.AssemblyName
        ' Rows in Matiere.txt become ListView2 rows; only its second row (index 1) is read below,
        ' so the file needs at least two lines.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lesson rows go to ListView3; the lesson shown comes from the fourth row, second field,
        ' so the file needs at least four lines with two fields.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 holds the scoring rows. Row 0 gives the observation, points and time limit for
        ' a right answer (fields 0, 1, 2). Row 1 gives the observation and points for a wrong or
        ' timed-out one.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Each ListView5 row is one question. Fields 0 and 1 form the displayed operation, fields
        ' 2, 1 and 3 form the statement, and field 4 is the expected answer, so each line needs
        ' five fields.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt", "|")

        '-------------Niveau Fait
        NiveauFait.Items.Add("Le pluriel des noms et adjectifs")
        NiveauFait.Text = NiveauFait.Items(0)
        '----------------------------------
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

        ' The date is stored as text in the current culture's format and is copied unchanged into
        ' the saved record.
        DateDuJour.Text = Date.Now

        ' The user name is read from the Login control of the Identification form, so that form
        ' must already have been filled in.
        NomUtilisateur.Text = Identification.Login.Text

        ' Subject and lesson are taken from fixed rows, not chosen by the user; every record saved
        ' by this form carries these same two values.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(3).SubItems(1).Text
        QuestionPluriel = ListView5.Items(i)
        Timer1.Start()
        ' The countdown starts from the time limit in ListView4 row 0, field 2. The text must be
        ' numeric, because Timer1_Tick subtracts from it.
        Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
        '=============== questions affichages
        Randomize()
        Dim Nombre As Integer
        ' Nombre is 0 to 19 and Nombre2 is 1 to 100. With Nombre2 = 7 and Nombre = 3, Nombre1
        ' becomes 21 through late-bound string arithmetic.
        Nombre = Int(20 * Rnd()) + 0
        'Determine the Number 100
        Nombre2.Text = Int(100 * Rnd()) + 1

        Nombre1.Text = (Nombre2.Text) * Nombre

        ' Rnd returns a value in [0, 1), so the index runs from 0 to Count - 1. With 12 rows and
        ' Rnd = 0.99, Int(11.88) gives 11, the last row. ListView5 must not be empty.
        i = ListView5.Items.Count
        'prend un questionnaire au hasard dans ListView5
        i = Int(i * Rnd()) + 0

        ' QuestionPluriel is a shared field; BtnReponse_Click and Timer1_Tick read the same row to
        ' build the statements and the record.
        QuestionPluriel = ListView5.Items(i)
        OperationFait.Text = (QuestionPluriel).SubItems(0).Text + QuestionPluriel.SubItems(1).Text


        ' The expected answer is kept in Tampon1Ok and copied into the visible ReponseOk only
        ' after the answer is checked or time runs out.
        Tampon1Ok.Text = (QuestionPluriel).SubItems(4).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Only the answer box is enabled; BtnReponse stays off until Reponse_TextChanged fires on
        ' the first keystroke.
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False

        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub
    'Remplissage des listView controles
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads a pipe-separated file into ListView1, one row per line. The first field becomes
        ' the item text and the remaining fields become sub-items.
        Dim arrData As New ArrayList()
        Fill_TreeView = False


        Dim arrLine As String()
        Dim expLV As ListViewItem

        Dim rdFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            ' An empty path falls back to textfile1. The separator argument is always overwritten
            ' with "|", whatever the caller passes.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            ' If the file cannot be opened, the constructor throws, control goes to the empty
            ' Catch, and the function returns False with ListView1 unchanged.
            rdFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do

                    ' ReadLine returns Nothing only at end of file. An empty line still adds a
                    ' row, with a single empty field.
                    sLine = rdFile.ReadLine()
                    If sLine Is Nothing = False Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        expLV = New ListViewItem(arrLine)
                        Me.ListView1.Items.Add(expLV)
                    End If
                Loop Until sLine Is Nothing

                rdFile.Close()
            End If

            ' True means the whole file was read; any exception during reading leaves the result
            ' False, with the rows read so far kept.
            Fill_TreeView = True
        Catch e As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView, applied to ListView2, with textfile2 used when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrData As New ArrayList()
        Fill_TreeView2 = False
        Dim arrLine As String()
        Dim expLV As ListViewItem

        Dim rdFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            rdFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do

                    sLine = rdFile.ReadLine()
                    If sLine Is Nothing = False Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        expLV = New ListViewItem(arrLine)
                        Me.ListView2.Items.Add(expLV)
                    End If

                Loop Until sLine Is Nothing

                rdFile.Close()
            End If

            Fill_TreeView2 = True

        Catch e As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView, applied to ListView3, with textfile3 used when the path
    ''' is empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrData As New ArrayList()
        Fill_TreeView3 = False


        Dim arrLine As String()
        Dim expLV As ListViewItem

        Dim rdFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            rdFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True


                Do

                    sLine = rdFile.ReadLine()
                    If sLine Is Nothing = False Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        expLV = New ListViewItem(arrLine)
                        Me.ListView3.Items.Add(expLV)
                    End If
                Loop Until sLine Is Nothing

                rdFile.Close()
            End If
            Fill_TreeView3 = True

        Catch e As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView, applied to ListView4, with textfile4 used when the path
    ''' is empty; its first two rows drive scoring.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrData As New ArrayList()
        Fill_TreeView4 = False


        Dim arrLine As String()
        Dim expLV As ListViewItem

        Dim rdFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            rdFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True


                Do

                    sLine = rdFile.ReadLine()
                    If sLine Is Nothing = False Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        expLV = New ListViewItem(arrLine)
                        Me.ListView4.Items.Add(expLV)
                    End If
                Loop Until sLine Is Nothing

                rdFile.Close()
            End If
            Fill_TreeView4 = True
        Catch e As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView, applied to ListView5, with textfile5 used when the path
    ''' is empty; each row is one question.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrData As New ArrayList()
        Fill_TreeView5 = False

        Dim arrLine As String()
        Dim expLV As ListViewItem

        Dim rdFile As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            rdFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do

                    sLine = rdFile.ReadLine()
                    If sLine Is Nothing = False Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        expLV = New ListViewItem(arrLine)
                        Me.ListView5.Items.Add(expLV)
                    End If

                Loop Until sLine Is Nothing

                rdFile.Close()
            End If
            Fill_TreeView5 = True
        Catch e As Exception

        End Try
    End Function


    ''' <summary>
    ''' Checks the typed answer, shows the result, adds one 15-column record to ListView1, rewrites
    ''' the results file from the whole list, and clears the fields for the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon1Ok.Text

        ' Both statements join question fields 2, 1 and 3 and then append an answer: EnonceFait
        ' ends with what the user typed, and ReponseEnonce ends with the expected answer.
        EnonceFait.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + Reponse.Text
        ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + ReponseOk.Text


        ' The check is a plain text comparison with no trimming, so an extra space counts as
        ' wrong. The two If blocks test opposite conditions, so exactly one of them runs.
        If Reponse.Text = (Tampon1Ok.Text) Then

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
            Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
            Point.Text = ListView4.Items(0).SubItems.Item(1).Text
            ' Elapsed time is the limit minus the ticks left. A limit of 60 with Chrono at 42
            ' gives Temps = 18.
            Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text

        End If

        ' On a wrong answer, scoring comes from ListView4 row 1 and NiveauFait stays disabled,
        ' unlike the correct-answer branch.
        If Reponse.Text <> (Tampon1Ok.Text) Then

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
            NiveauFait.Enabled = False
            Reponse.Enabled = False


            Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items(1).SubItems.Item(1).Text
            Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text

        End If

        ' Both branches append the same row: date, user, subject, lesson, level and operation fill
        ' columns 0 to 5, and the encrypted answers and results follow.
        If (ListView1.Items.Count) = 0 Then
            Dim ListeActivite As ListViewItem
            ListeActivite = ListView1.Items.Add(DateDuJour.Text)
            ListeActivite.SubItems.Add(NomUtilisateur.Text)
            ListeActivite.SubItems.Add(MatiereFait.Text)
            ListeActivite.SubItems.Add(LessonFait.Text)
            ListeActivite.SubItems.Add(NiveauFait.Text)
            ListeActivite.SubItems.Add(OperationFait.Text)


            '----------------------------------------
            Dim input = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key = Encoding.UTF8.GetBytes("abcde123")
            ' The eight UTF-8 bytes of the literal serve as both Key and IV, matching DES's 8-byte
            ' size. The provider's default CBC mode and PKCS7 padding apply.
            Dim DES As New DESCryptoServiceProvider
            DES.Key = key
            DES.IV = key
            Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
            Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(input, 0, input.Length)
            ' Padding rounds the ciphertext up to whole 8-byte blocks. A 5-byte answer gives 8
            ' bytes, which is 12 Base64 characters, and an empty answer still gives one full
            ' block.
            reponseCoder = Convert.ToBase64String(Buffer)
            ListeActivite.SubItems.Add(reponseCoder)

            '--------------------------------------------------------------

            Dim input1 = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer goes through the same transform. With a fixed key and IV, equal
            ' texts give equal ciphertexts, so columns 6 and 7 match exactly when the answer was
            ' correct.
            Dim key1 = Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = key1
            DES1.IV = key1
            Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
            Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(input1, 0, input1.Length)
            reponseOkCoder = Convert.ToBase64String(Buffer1)
            ListeActivite.SubItems.Add(reponseOkCoder)


            '-----------------------------------------------------------

            'Création de la sauvegarde


            ListeActivite.SubItems.Add(EnonceFait.Text)
            ListeActivite.SubItems.Add(ReponseEnonce.Text)
            ListeActivite.SubItems.Add(Observation.Text)
            ListeActivite.SubItems.Add(Temps.Text)
            ListeActivite.SubItems.Add(Point.Text)
            ListeActivite.SubItems.Add(Reste.Text)
            ListeActivite.SubItems.Add(ResteOk.Text)
            ' Clearing the local reference does not remove anything; the row stays in ListView1
            ' and is written out below.
            ListeActivite = Nothing

        Else

            Dim ListeActivite As ListViewItem
            ListeActivite = ListView1.Items.Add(DateDuJour.Text)
            ListeActivite.SubItems.Add(NomUtilisateur.Text)
            ListeActivite.SubItems.Add(MatiereFait.Text)
            ListeActivite.SubItems.Add(LessonFait.Text)
            ListeActivite.SubItems.Add(NiveauFait.Text)
            ListeActivite.SubItems.Add(OperationFait.Text)


            '----------------------------------------
            Dim input = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key = Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New DESCryptoServiceProvider
            DES.Key = key
            DES.IV = key
            Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
            Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(input, 0, input.Length)
            reponseCoder = Convert.ToBase64String(Buffer)
            ListeActivite.SubItems.Add(reponseCoder)

            '--------------------------------------------------------------

            Dim input1 = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 = Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = key1
            DES1.IV = key1
            Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
            Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(input1, 0, input1.Length)
            reponseOkCoder = Convert.ToBase64String(Buffer1)
            ListeActivite.SubItems.Add(reponseOkCoder)


            '-----------------------------------------------------------

            'Création de la sauvegarde


            ListeActivite.SubItems.Add(EnonceFait.Text)
            ListeActivite.SubItems.Add(ReponseEnonce.Text)
            ListeActivite.SubItems.Add(Observation.Text)
            ListeActivite.SubItems.Add(Temps.Text)
            ListeActivite.SubItems.Add(Point.Text)
            ListeActivite.SubItems.Add(Reste.Text)
            ListeActivite.SubItems.Add(ResteOk.Text)
            ListeActivite = Nothing
        End If

        ' The date is refreshed now, so the next record carries this moment rather than the time
        ' its own answer is given.
        DateDuJour.Text = Date.Now

        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged, which re-enables BtnReponse; the last line
        ' of this handler turns it off again.
        Reponse.Text = ""
        ReponseOk.Text = ""

        EnonceFait.Text = ""
        ReponseEnonce.Text = ""

        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' The writer opens without append, so the file is replaced by every row in ListView1,
        ' including rows loaded at startup.
        Dim MonFichier As New StreamWriter(textfile1)


        For Each Element As ListViewItem In ListView1.Items
            ' Fields are joined with "|", the separator Fill_TreeView splits on. Every row must
            ' have 15 columns, or SubItems(14) throws.
            MonFichier.WriteLine(Element.Text + "|" + Element.SubItems(1).Text + "|" + Element.SubItems(2).Text + "|" + Element.SubItems(3).Text + "|" + Element.SubItems(4).Text + "|" + Element.SubItems(5).Text + "|" + Element.SubItems(6).Text + "|" + Element.SubItems(7).Text + "|" + Element.SubItems(8).Text + "|" + Element.SubItems(9).Text + "|" + Element.SubItems(10).Text + "|" + Element.SubItems(11).Text + "|" + Element.SubItems(12).Text + "|" + Element.SubItems(13).Text + "|" + Element.SubItems(14).Text)

        Next

        MonFichier.Close()

        BtnReponse.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts a new question: it resets the countdown, picks a random ListView5 row the same way
    ''' the Load handler does, and re-enables only the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        ' Starting the timer before resetting Chrono is harmless: Tick runs on the UI thread and
        ' cannot fire before this handler returns.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text

        Randomize()
        Dim Nombre As Integer
        Nombre = Int(20 * Rnd()) + 0
        'Determine the Number 100
        Nombre2.Text = Int(100 * Rnd()) + 1

        Nombre1.Text = (Nombre2.Text) * Nombre

        i = ListView5.Items.Count
        'prend un questionnaire au hasard dans ListView5
        i = Int(i * Rnd()) + 0
        ' As in the Load handler, the index ranges from 0 to Count - 1, and the same row may be
        ' picked twice in a row.
        QuestionPluriel = ListView5.Items(i)
        OperationFait.Text = (QuestionPluriel).SubItems(0).Text + QuestionPluriel.SubItems(1).Text


        Tampon1Ok.Text = (QuestionPluriel).SubItems(4).Text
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
    ''' <summary>
    ''' Counts down once per tick. At zero it records the question as failed, using the same
    ''' 15-column layout and file rewrite as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Late binding converts the label text to a number, subtracts 1, and stores the result
        ' back as text.
        Chrono.Text -= 1

        ' Only exactly 0 ends the question. A limit of 30 therefore stops after 30 ticks, and
        ' BtnReponse_Click stops the timer first when an answer is given.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Whatever is in the answer box is still recorded as the user's answer, next to the
            ' revealed expected one.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + Reponse.Text
            ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + ReponseOk.Text


            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = False


            ' A timeout is scored with ListView4 row 1, the same row used for a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items(1).SubItems.Item(1).Text
            ' Chrono is 0 here, so Temps always equals the full limit.
            Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text


            ' This builds the same record as BtnReponse_Click; keep the two in step, since the
            ' write loop expects exactly 15 columns.
            If (ListView1.Items.Count) = 0 Then
                Dim ListeActivite As ListViewItem
                ListeActivite = ListView1.Items.Add(DateDuJour.Text)
                ListeActivite.SubItems.Add(NomUtilisateur.Text)
                ListeActivite.SubItems.Add(MatiereFait.Text)
                ListeActivite.SubItems.Add(LessonFait.Text)
                ListeActivite.SubItems.Add(NiveauFait.Text)
                ListeActivite.SubItems.Add(OperationFait.Text)

                '----------------------------------------
                Dim input = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider
                DES.Key = key
                DES.IV = key
                Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
                Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = Convert.ToBase64String(Buffer)
                ListeActivite.SubItems.Add(reponseCoder)


                '--------------------------------------------------------------

                Dim input1 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key1 = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider
                DES1.Key = key1
                DES1.IV = key1
                Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
                Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(input1, 0, input1.Length)
                reponseOkCoder = Convert.ToBase64String(Buffer1)
                ListeActivite.SubItems.Add(reponseOkCoder)

                '-----------------------------------------------------------

                ListeActivite.SubItems.Add(EnonceFait.Text)
                ListeActivite.SubItems.Add(ReponseEnonce.Text)
                ListeActivite.SubItems.Add(Observation.Text)
                ListeActivite.SubItems.Add(Temps.Text)
                ListeActivite.SubItems.Add(Point.Text)
                ListeActivite.SubItems.Add(Reste.Text)
                ListeActivite.SubItems.Add(ResteOk.Text)
                ListeActivite = Nothing

            Else

                Dim ListeActivite As ListViewItem
                ListeActivite = ListView1.Items.Add(DateDuJour.Text)
                ListeActivite.SubItems.Add(NomUtilisateur.Text)
                ListeActivite.SubItems.Add(MatiereFait.Text)
                ListeActivite.SubItems.Add(LessonFait.Text)
                ListeActivite.SubItems.Add(NiveauFait.Text)
                ListeActivite.SubItems.Add(OperationFait.Text)

                '----------------------------------------
                Dim input = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider
                DES.Key = key
                DES.IV = key
                Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
                Dim Buffer As Byte() = DESEncrypter.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = Convert.ToBase64String(Buffer)
                ListeActivite.SubItems.Add(reponseCoder)


                '--------------------------------------------------------------

                Dim input1 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key1 = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider
                DES1.Key = key1
                DES1.IV = key1
                Dim DESEncrypter1 As ICryptoTransform = DES1.CreateEncryptor
                Dim Buffer1 As Byte() = DESEncrypter1.TransformFinalBlock(input1, 0, input1.Length)
                reponseOkCoder = Convert.ToBase64String(Buffer1)
                ListeActivite.SubItems.Add(reponseOkCoder)

                '-----------------------------------------------------------

                ListeActivite.SubItems.Add(EnonceFait.Text)
                ListeActivite.SubItems.Add(ReponseEnonce.Text)
                ListeActivite.SubItems.Add(Observation.Text)
                ListeActivite.SubItems.Add(Temps.Text)
                ListeActivite.SubItems.Add(Point.Text)
                ListeActivite.SubItems.Add(Reste.Text)
                ListeActivite.SubItems.Add(ResteOk.Text)
                ListeActivite = Nothing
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

            ' The entire list is rewritten after every timeout, just as after every answer.
            Dim MonFichier As New StreamWriter(textfile1)

            For Each element As ListViewItem In ListView1.Items
                MonFichier.WriteLine(element.Text + "|" + element.SubItems(1).Text + "|" + element.SubItems(2).Text + "|" + element.SubItems(3).Text + "|" + element.SubItems(4).Text + "|" + element.SubItems(5).Text + "|" + element.SubItems(6).Text + "|" + element.SubItems(7).Text + "|" + element.SubItems(8).Text + "|" + element.SubItems(9).Text + "|" + element.SubItems(10).Text + "|" + element.SubItems(11).Text + "|" + element.SubItems(12).Text + "|" + element.SubItems(13).Text + "|" + element.SubItems(14).Text)

            Next

            MonFichier.Close()

            ' BtnReponse is turned off after the clears above, which re-enable it, leaving
            ' BtnOperation as the only way to continue.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Any change to Reponse enables the button, including changes made in code. Code that clears
    ''' Reponse must therefore disable BtnReponse afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
