Imports System.IO
Imports System.Text

Partial Public Class PrimaireEnglishDevoirPastTense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the question row drawn from ListView5. It keeps its default of 0 until the first
    ''' random draw, and both Load and BtnOperation_Click overwrite it.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Hold the Base64 text of the last encrypted given answer and the last encrypted expected
    ''' answer. Each history row copies them into its seventh and eighth columns.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Loads the five pipe-separated data files into ListView1 to ListView5 and fills the header
    ''' labels from fixed rows of those lists. It then draws the first question and starts the
    ''' countdown, so the form opens ready for an answer.
    ''' </summary>
    Private Sub PrimaireEnglishDevoirPastTense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The assembly name becomes the window title, which is also used as the caption of the
        ' error box below.
        Me.Text = My.Application.Info.AssemblyName

        ' The result of loading the history file is not kept, so a failure here alone does not
        ' close the form; only the four files below decide chargementOk.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Dim chargementOk As Boolean = Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' Plain And, unlike AndAlso, still calls each loader after an earlier one fails, so every
        ' list is filled as far as its file allows before the combined flag is tested.
        chargementOk = Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Lecon.txt", "|") And chargementOk

        Me.Text = My.Application.Info.AssemblyName

        chargementOk = Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "OptionResultat.txt", "|") And chargementOk

        Me.Text = My.Application.Info.AssemblyName

        chargementOk = Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "EnglishQuestionDevoirPastTense.txt", "|") And chargementOk

        ' The form closes before any of the fixed row indexes below are read. A missing data file
        ' therefore never reaches the Items(n) lookups.
        If Not chargementOk Then
            MessageBox.Show("Impossible de lire les fichiers du questionnaire.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Return
        End If

        'COMBO BOX NIVEAU

        NiveauFait.Items.Add("Past Tense")

        ' The single level added just above becomes the displayed selection.
        NiveauFait.Text = NiveauFait.Items(0)

        ' Initial locked state: all result markers and the timer are hidden and input is disabled.
        ' Lines further down set the final start-of-question state.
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


        ' The date and time are turned into text through implicit conversion. That text becomes
        ' the first column of each history row.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Requires Matiere.txt to have at least three lines; the subject shown is the first field
        ' of the third line.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text

        ' Requires Lecon.txt to have at least five lines with at least three fields each; the
        ' lesson shown is the third field of the fifth line.
        LessonFait.Text = ListView3.Items(4).SubItems(2).Text

        ' Here i is still 0, so this reads the first question row. An empty question file makes
        ' this index throw before the random draw below.
        EnglishQuestionDevoirPastTense = ListView5.Items(i)

        ' Chrono starts at the time limit, which is the third field of the first row of
        ' OptionResultat.txt. Timer1_Tick then counts it down by one each tick.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        ' Seeds Rnd from the system timer, so each opening draws a different sequence.
        Randomize()

        ' Rnd returns a value in [0, 1), so n ranges from 0 to 19. For example, Rnd 0.42 gives
        ' Int(8.4) = 8.
        Dim n As Integer = Int(20 * (Rnd() + 0))

        ' Nombre2 ranges from 1 to 100 and Nombre1 is a multiple of it. For example, Nombre2 7 and
        ' n 8 give Nombre1 56; n 0 gives 0.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * n

        'Affichage Operation


        i = ListView5.Items.Count

        ' Picks a row index from 0 to Count - 1. For example, 12 rows and Rnd 0.57 give Int(6.84)
        ' = 6.
        i = (Int(i * (Rnd() + 0)))
        EnglishQuestionDevoirPastTense = ListView5.Items(i)

        ' The question shown joins the first and second fields of the drawn row. The fourth field,
        ' copied into Tampon1Ok just below, is the expected answer used for grading.
        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text + EnglishQuestionDevoirPastTense.SubItems(1).Text

        'Affichage de la Reponse dans le Tampon
        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text


        ' Final start-of-question state: answer box enabled, timer visible, level locked, and both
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
        ' Clearing Reponse can raise TextChanged, which enables BtnReponse. This only leaves it
        ' disabled when the box was already empty.
        Reponse.Text = ""
    End Sub
    ' *********************************** REMPLIR List View1 **************************************

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file at sPath line by line into ListView1, one row per line. Returns True when
        ' no exception occurs and False otherwise, for example when the file is missing.
        Dim listeArrayList As New ArrayList()

        ' Who returns the true or false:
        Dim bReturn As Boolean = False

        ' ===============================
        Try ' Some checks first (content etc.):
            Dim line As String = ""
            ' Read a path:
            If Len(sPath) = 0 Then sPath = textfile1


            Dim reader As StreamReader ' This is line reader!
            ' The separator argument is overwritten, so callers cannot change it; lines are always
            ' split on "|".
            sSeperator = "|"
            ' A missing or unreadable file makes this constructor throw. The empty Catch swallows
            ' that, so the function returns False.
            reader = New StreamReader(sPath)
            ' Check file existence:
            If IO.File.Exists(sPath) Then
                ' List View visibility: 
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Loop trough...
                Do
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop.
                    line = reader.ReadLine()

                    ' ... til the end:
                    If Not line Is Nothing Then
                        ' For example, "a|b|c" yields three strings; an empty line yields one
                        ' empty string, which still produces a row.
                        Dim arr As String() = line.Split(sSeperator)

                        ' The first field becomes the item text and each further field becomes a
                        ' subitem. A row's column count therefore equals its field count.
                        Dim row As New ListViewItem(arr)
                        ListView1.Items.Add(row)
                    End If

                Loop Until line Is Nothing
                reader.Close()
            End If

            ' Reached only when opening and reading raised no exception.
            bReturn = True

        Catch ex As Exception
        End Try

        ' Return values:
        Return bReturn


    End Function
    ''' <summary>
    ''' Same reading logic as Fill_TreeView, but fills ListView2 and falls back to textfile2 when
    ''' the path is empty. The Load handler reads the subject from this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim listeArrayList As New ArrayList()

        ' Who returns the true or false:
        Dim bReturn As Boolean = False

        ' ===============================
        Try ' Some checks first (content etc.):
            Dim line As String = ""
            ' Read a path:
            If Len(sPath) = 0 Then sPath = textfile2


            Dim reader As StreamReader ' This is line reader!
            sSeperator = "|"
            reader = New StreamReader(sPath)
            ' Check file existence:
            If IO.File.Exists(sPath) Then
                ' List View visibility: 
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                ' Loop trough...
                Do
                    line = reader.ReadLine()

                    ' ... til the end:
                    If Not line Is Nothing Then
                        Dim arr As String() = line.Split(sSeperator)

                        Dim row As New ListViewItem(arr)
                        ListView2.Items.Add(row)
                    End If

                Loop Until line Is Nothing
                reader.Close()
            End If

            bReturn = True

        Catch ex As Exception
        End Try

        ' Return values:
        Return bReturn

    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView3 with textfile3 as fallback. The Load handler reads the
    ''' lesson from its fifth row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim listeArrayList As New ArrayList()

        ' Who returns the true or false:
        Dim bReturn As Boolean = False

        ' ===============================
        Try ' Some checks first (content etc.):
            Dim line As String = ""
            ' Read a path:
            If Len(sPath) = 0 Then sPath = textfile3


            Dim reader As StreamReader ' This is line reader!
            sSeperator = "|"
            reader = New StreamReader(sPath)
            ' Check file existence:
            If IO.File.Exists(sPath) Then
                ' List View visibility: 
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                ' Loop trough...
                Do
                    line = reader.ReadLine()

                    ' ... til the end:
                    If Not line Is Nothing Then
                        Dim arr As String() = line.Split(sSeperator)

                        Dim row As New ListViewItem(arr)
                        ListView3.Items.Add(row)
                    End If

                Loop Until line Is Nothing
                reader.Close()
            End If

            bReturn = True

        Catch ex As Exception
        End Try

        ' Return values:
        Return bReturn

    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView4 with textfile4 as fallback. Row 0 holds the remark,
    ''' points and time limit for a correct answer; row 1 holds the remark and points for a wrong or
    ''' late one.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim listeArrayList As New ArrayList()

        ' Who returns the true or false:
        Dim bReturn As Boolean = False

        ' ===============================
        Try ' Some checks first (content etc.):
            Dim line As String = ""
            ' Read a path:
            If Len(sPath) = 0 Then sPath = textfile4


            Dim reader As StreamReader ' This is line reader!
            sSeperator = "|"
            reader = New StreamReader(sPath)
            ' Check file existence:
            If IO.File.Exists(sPath) Then
                ' List View visibility: 
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                ' Loop trough...
                Do
                    line = reader.ReadLine()

                    ' ... til the end:
                    If Not line Is Nothing Then
                        Dim arr As String() = line.Split(sSeperator)

                        Dim row As New ListViewItem(arr)
                        ListView4.Items.Add(row)
                    End If

                Loop Until line Is Nothing
                reader.Close()
            End If

            bReturn = True

        Catch ex As Exception
        End Try

        ' Return values:
        Return bReturn

    End Function
    ''' <summary>
    ''' Same reading logic, filling ListView5 with textfile5 as fallback. Each row is one question,
    ''' with its expected answer in the fourth field.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim listeArrayList As New ArrayList()

        ' Who returns the true or false:
        Dim bReturn As Boolean = False

        ' ===============================
        Try ' Some checks first (content etc.):
            Dim line As String = ""
            ' Read a path:
            If Len(sPath) = 0 Then sPath = textfile5


            Dim reader As StreamReader ' This is line reader!
            sSeperator = "|"
            reader = New StreamReader(sPath)
            ' Check file existence:
            If IO.File.Exists(sPath) Then
                ' List View visibility: 
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                ' Loop trough...
                Do
                    line = reader.ReadLine()

                    ' ... til the end:
                    If Not line Is Nothing Then
                        Dim arr As String() = line.Split(sSeperator)

                        Dim row As New ListViewItem(arr)
                        ListView5.Items.Add(row)
                    End If

                Loop Until line Is Nothing
                reader.Close()
            End If

            bReturn = True

        Catch ex As Exception
        End Try

        ' Return values:
        Return bReturn

    End Function
    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok, shows the result, and appends a 15-column history
    ''' row to ListView1. It then rewrites the history file with every row, clears the answer fields
    ''' and waits for BtnOperation.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is revealed only after submission. Tampon1Ok keeps it hidden until
        ' then.
        ReponseOk.Text = Tampon1Ok.Text

        ' Two sentences are built from the second and third question fields: one ending with the
        ' given answer and one ending with the expected answer. Both go into the history row.
        EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + ReponseOk.Text

        ' The comparison is exact text equality; any difference in spacing or spelling takes the
        ' wrong-answer branch.
        If (Reponse.Text = Tampon1Ok.Text) Then


            ' Stopping the countdown freezes Chrono, so the elapsed time computed below is the
            ' time taken to answer.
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

            ' Row 0 of the options list gives the remark and points for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the limit minus what remains, using implicit text-to-number
            ' conversion. For example, a limit of 60 with Chrono at 45 gives 15.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

        End If

        ' This test is the exact opposite of the one above, so exactly one of the two branches
        ' runs.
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
            Reponse.Enabled = False

            ' Row 1 of the options list gives the remark and points for a wrong answer. The time
            ' limit still comes from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

        End If


        ' Both branches add the same 15 columns, in the order the file-writing loop below reads
        ' them back: indexes 0 to 14.
        If ListView1.Items.Count = 0 Then

            With ListView1
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                'Reponse Cryptée
                Dim EncodedText As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                ' DES needs an 8-byte key, and this 8-character ASCII string encodes to exactly 8
                ' UTF-8 bytes. The same bytes serve as both key and IV.
                Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' With the default CBC mode and PKCS7 padding, the output is a multiple of 8
                ' bytes. For example, a 4-byte answer pads to 8 bytes, giving 12 Base64
                ' characters; an empty answer also gives one 8-byte block.
                Dim DES1 As New Security.Cryptography.DESCryptoServiceProvider()
                DES1.Key = key1
                DES1.IV = key1

                Dim DESEncrypter As Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                ' With a fixed key and IV, the same answer always produces the same Base64 text.
                reponseCoder = Convert.ToBase64String(DESEncrypter.TransformFinalBlock(EncodedText, 0, EncodedText.Length))

                item.SubItems.Add(reponseCoder)

                'ReponseOk Cryptée
                Dim EncodedText2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' The expected answer is encrypted the same way into the eighth column.
                Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New Security.Cryptography.DESCryptoServiceProvider()
                DES2.Key = key2
                DES2.IV = key2

                Dim DESEncrypter2 As Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                reponseOkCoder = Convert.ToBase64String(DESEncrypter2.TransformFinalBlock(EncodedText2, 0, EncodedText2.Length))

                item.SubItems.Add(reponseOkCoder)

                ' Columns 8 to 14 hold the two sentences, the remark, the elapsed time, the
                ' points, and the Reste and ResteOk texts.
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

                item = Nothing
            End With
        Else

            ' Same column layout as the first branch. Keep the two branches identical, or rows
            ' will no longer line up with the writer's indexes.
            With ListView1
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                'Reponse Cryptée
                Dim EncodedText As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New Security.Cryptography.DESCryptoServiceProvider()
                DES1.Key = key1
                DES1.IV = key1

                Dim DESEncrypter As Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                reponseCoder = Convert.ToBase64String(DESEncrypter.TransformFinalBlock(EncodedText, 0, EncodedText.Length))

                item.SubItems.Add(reponseCoder)

                'ReponseOk Cryptée
                Dim EncodedText2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New Security.Cryptography.DESCryptoServiceProvider()
                DES2.Key = key2
                DES2.IV = key2

                Dim DESEncrypter2 As Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                reponseOkCoder = Convert.ToBase64String(DESEncrypter2.TransformFinalBlock(EncodedText2, 0, EncodedText2.Length))

                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

                item = Nothing
            End With
        End If
        ' Prepares the date and user for the next history row while the rest of the question
        ' fields are cleared.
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

        ' Opening a StreamWriter on a path replaces the file, so the whole ListView1 is written
        ' out each time, not just the new row.
        Dim EnglishWrite As New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            ' Each row is written back as 15 pipe-joined fields. Every row in ListView1, including
            ' rows loaded at startup, must have at least 15 columns, or SubItems(14) throws.
            EnglishWrite.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next

        EnglishWrite.Close()


        ' This runs after Reponse is cleared, because clearing it raises TextChanged, which
        ' re-enables BtnReponse. Disabling must come last to stick.
        BtnReponse.Enabled = False

    End Sub
    ''' <summary>
    ''' Starts the next question: resets the countdown, draws a new question row into the shared
    ''' field i, and reopens the answer box. It repeats the draw done in Load.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        ' The countdown restarts from the full time limit in row 0 of the options list.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()

        Dim n As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * n

        'Affichage Operation

        i = ListView5.Items.Count

        ' Same draw as in Load: an index from 0 to Count - 1, so any question, including the
        ' previous one, can come up again.
        i = (Int(i * (Rnd() + 0)))
        EnglishQuestionDevoirPastTense = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text + EnglishQuestionDevoirPastTense.SubItems(1).Text

        'Affichage de la Reponse dans le Tampon
        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True

        ' Reste is enabled but stays hidden, and its text is cleared just below.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        ' BtnReponse was disabled above, and the box is normally already empty here. The first
        ' keystroke then enables submission through TextChanged.
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
    ''' <summary>
    ''' Counts Chrono down by one each tick. When it reaches zero, records the question as failed
    ''' with the same 15-column history row as BtnReponse_Click and rewrites the history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the remaining time as text, converted to a number and back on each tick.
        Chrono.Text = Chrono.Text - CDbl(1)

        ' Only exact zero triggers the timeout. Because the timer stops here, the count never goes
        ' below zero through this path.
        If Chrono.Text = CDbl(0) Then
            Timer1.Stop()


            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text + EnglishQuestionDevoirPastTense.SubItems(2).Text + ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the elapsed time equals the full limit. For example, a limit of
            ' 60 gives 60.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

            ' The history row is built exactly as in BtnReponse_Click, using the wrong-answer
            ' remark and points from row 1.
            If ListView1.Items.Count = 0 Then

                With ListView1
                    Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                    item.SubItems.Add(NomUtilisateur.Text)
                    item.SubItems.Add(MatiereFait.Text)
                    item.SubItems.Add(LessonFait.Text)
                    item.SubItems.Add(NiveauFait.Text)
                    item.SubItems.Add(OperationFait.Text)

                    'Reponse Cryptée
                    Dim EncodedText As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                    Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES1 As New Security.Cryptography.DESCryptoServiceProvider()
                    DES1.Key = key1
                    DES1.IV = key1

                    Dim DESEncrypter As Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                    reponseCoder = Convert.ToBase64String(DESEncrypter.TransformFinalBlock(EncodedText, 0, EncodedText.Length))

                    item.SubItems.Add(reponseCoder)

                    'ReponseOk Cryptée
                    Dim EncodedText2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                    Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES2 As New Security.Cryptography.DESCryptoServiceProvider()
                    DES2.Key = key2
                    DES2.IV = key2

                    Dim DESEncrypter2 As Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                    reponseOkCoder = Convert.ToBase64String(DESEncrypter2.TransformFinalBlock(EncodedText2, 0, EncodedText2.Length))

                    item.SubItems.Add(reponseOkCoder)

                    item.SubItems.Add(EnonceFait.Text)
                    item.SubItems.Add(ReponseEnonce.Text)
                    item.SubItems.Add(Observation.Text)
                    item.SubItems.Add(Temps.Text)
                    item.SubItems.Add(Point.Text)
                    item.SubItems.Add(Reste.Text)
                    item.SubItems.Add(ResteOk.Text)

                    item = Nothing
                End With
            Else

                With ListView1
                    Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                    item.SubItems.Add(NomUtilisateur.Text)
                    item.SubItems.Add(MatiereFait.Text)
                    item.SubItems.Add(LessonFait.Text)
                    item.SubItems.Add(NiveauFait.Text)
                    item.SubItems.Add(OperationFait.Text)

                    'Reponse Cryptée
                    Dim EncodedText As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                    Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES1 As New Security.Cryptography.DESCryptoServiceProvider()
                    DES1.Key = key1
                    DES1.IV = key1

                    Dim DESEncrypter As Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                    reponseCoder = Convert.ToBase64String(DESEncrypter.TransformFinalBlock(EncodedText, 0, EncodedText.Length))

                    item.SubItems.Add(reponseCoder)

                    'ReponseOk Cryptée
                    Dim EncodedText2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                    Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim DES2 As New Security.Cryptography.DESCryptoServiceProvider()
                    DES2.Key = key2
                    DES2.IV = key2

                    Dim DESEncrypter2 As Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                    reponseOkCoder = Convert.ToBase64String(DESEncrypter2.TransformFinalBlock(EncodedText2, 0, EncodedText2.Length))

                    item.SubItems.Add(reponseOkCoder)

                    item.SubItems.Add(EnonceFait.Text)
                    item.SubItems.Add(ReponseEnonce.Text)
                    item.SubItems.Add(Observation.Text)
                    item.SubItems.Add(Temps.Text)
                    item.SubItems.Add(Point.Text)
                    item.SubItems.Add(Reste.Text)
                    item.SubItems.Add(ResteOk.Text)

                    item = Nothing
                End With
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

            ' Rewrites the whole history file from ListView1, exactly as after a submission.
            Dim EnglishWrite As New StreamWriter(textfile1)

            For Each item As ListViewItem In ListView1.Items
                EnglishWrite.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next

            EnglishWrite.Close()

            ' Set after Reponse is cleared so that TextChanged cannot leave submission enabled.
            ' Enabling BtnOperation lets the user draw the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer text, including clearing it in code, enables submission. Callers
    ''' that must keep BtnReponse disabled set it after changing Reponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
