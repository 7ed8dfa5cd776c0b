Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryEnglishDevoirHomonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It loads the five pipe-delimited files into ListView1 to
    ''' ListView5 and fills the header labels from fixed rows. It then draws a first question and
    ''' starts the countdown, so the pupil can answer at once without pressing BtnOperation.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirHomonym_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Fill_TreeView to Fill_TreeView4 return False when their file cannot be opened, but Load
        ' ignores those results. The lines further down read ListView2, ListView3 and ListView4 by
        ' fixed row numbers, and they throw if those files gave too few rows.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|") 'Remplir l'intégralité du treeView avec la fonction Fill_treeView
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") 'Remplir l'intégralité du treeView avec la fonction Fill_treeView2
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") 'Remplir l'intégralité du treeView avec la fonction Fill_treeView3
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") 'Remplir l'intégralité du treeView avec la fonction Fill_treeView4
        Me.Text = My.Application.Info.AssemblyName
        ' Only the question file's result is checked. Fill_TreeView5 shows the error itself and
        ' returns False, and the form is then closed before any question is drawn, because every
        ' later step reads ListView5.
        If Not Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirHomonym.txt", "|") Then Me.Close() : Exit Sub 'Remplir l'intégralité du treeView avec la fonction Fill_treeView5
        ' The level list holds a single entry, "Homonyms". It is selected here and later copied
        ' into column 4 of every result row.
        NiveauFait.Items.Add("Homonyms")
        NiveauFait.Text = NiveauFait.Items.Item(0)
        ' The first pass hides all feedback and locks the inputs. The block after the question is
        ' drawn reopens the answer box.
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
        ' The date and user name fill the first two columns of each saved row. DateTime.Now is
        ' turned into text using the current culture's format.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is column 0 of row 2 of ListView2, and the lesson is column 2 of row 2 of
        ' ListView3. Both files therefore need at least three lines, and the lesson line needs at
        ' least three fields.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(2).SubItems(2).Text
        ' This reads the question row at whatever value i holds now. The random draw below
        ' replaces both i and the question before either is used.
        EnglishQuestionDevoirHomonym = ListView5.Items.Item(i)
        Timer1.Start()
        ' Column 2 of the first ListView4 row is the time allowance. Each Timer1 tick takes one
        ' from Chrono, and the same value is used later to work out Temps.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text 'Chronométrage affecté à la question
        Randomize()
        Dim NombreAleatoire As Integer
        ' Int(20 * Rnd()) gives 0 to 19, and Int(100 * Rnd()) + 1 gives 1 to 100. For example, Rnd
        ' values of 0.37 and 0.424 give a factor of 7, Nombre2 = 43 and Nombre1 = 301, so Nombre1
        ' is always a whole multiple of Nombre2, including 0.
        NombreAleatoire = Int(20 * (Rnd() + 0)) 'Intervalle du nombre aléatoire
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * NombreAleatoire
        ' The row index is Int(Count * Rnd()), which runs from 0 to Count − 1. With 12 questions
        ' and Rnd = 0.5, i = 6. Rnd stays below 1, so i never reaches Count, but an empty
        ' ListView5 makes Item(0) throw.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirHomonym = ListView5.Items.Item(i)

        ' Each question line needs at least four fields. Fields 0 and 1 form the displayed prompt,
        ' field 3 is the expected answer kept in Tampon1Ok until grading, and fields 1 and 2 later
        ' start both recorded statements.
        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text + EnglishQuestionDevoirHomonym.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text
        ' The second pass runs now that a question is drawn. Feedback stays hidden, masquer is
        ' removed, the answer box opens and the level list is locked. BtnReponse stays off until
        ' the pupil types, through Reponse_TextChanged.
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
        ' Clearing Reponse only raises TextChanged if the box held text, so on a fresh form
        ' BtnReponse stays disabled.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub


    'On remplit le treeView avec cette partie du code à travers une fonction nommé: Fill_Treeview'
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads a pipe-delimited file into ListView1, one ListViewItem per line, with the first
        ' field as the item text and the rest as subitems. It returns True once the whole file has
        ' been read. Any exception is caught and dropped, and the result is then False.
        Dim sSplit() As String
        Dim arData As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sRecord As String = ""
            Dim sItem As ListViewItem
            Dim sReader As StreamReader
            ' An empty path falls back to the textfile1 field. The separator argument is replaced
            ' by "|" whatever the caller passed.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"

            ' The reader is opened before File.Exists is tested. A missing file therefore throws
            ' here, and the function returns False with ListView1 unchanged.
            sReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' The loop reads until ReadLine returns Nothing at the end of the file, and the
                ' inner test keeps that final Nothing from being split. Empty fields are kept, so
                ' "a||b" gives three columns. Rows are added to whatever the list already holds.
                Do
                    sRecord = sReader.ReadLine()
                    If sRecord Is Nothing = False Then
                        sSplit = sRecord.Split(sSeperator)
                        sItem = New ListViewItem(sSplit)
                        ListView1.Items.Add(sItem)
                    End If
                Loop While sRecord Is Nothing = False
                ' The reader is closed only when reading finishes normally.
                sReader.Close()
            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView but fills ListView2, falling back to textfile2. Load
    ''' takes the subject name from its row 2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arData As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sRecord As String = ""
            Dim sItem As ListViewItem
            Dim sReader As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            sReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sRecord = sReader.ReadLine()
                    If sRecord Is Nothing = False Then
                        sSplit = sRecord.Split(sSeperator)
                        sItem = New ListViewItem(sSplit)
                        ListView2.Items.Add(sItem)
                    End If
                Loop While sRecord Is Nothing = False
                sReader.Close()
            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Works the same way, filling ListView3 and falling back to textfile3. Load takes the lesson
    ''' name from it.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arData As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sRecord As String = ""
            Dim sItem As ListViewItem
            Dim sReader As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            sReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sRecord = sReader.ReadLine()
                    If sRecord Is Nothing = False Then
                        sSplit = sRecord.Split(sSeperator)
                        sItem = New ListViewItem(sSplit)
                        ListView3.Items.Add(sItem)
                    End If
                Loop While sRecord Is Nothing = False
                sReader.Close()
            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Works the same way, filling ListView4 and falling back to textfile4. Row 0 holds the success
    ''' observation, points and time allowance, and row 1 holds the failure observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arData As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sRecord As String = ""
            Dim sItem As ListViewItem
            Dim sReader As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            sReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sRecord = sReader.ReadLine()
                    If sRecord Is Nothing = False Then
                        sSplit = sRecord.Split(sSeperator)
                        sItem = New ListViewItem(sSplit)
                        ListView4.Items.Add(sItem)
                    End If
                Loop While sRecord Is Nothing = False
                sReader.Close()
            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Works the same way, filling ListView5 and falling back to textfile5. Unlike the other four
    ''' loaders, it shows the exception message in a box before returning False, and Load uses that
    ''' result to close the form.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim arData As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sRecord As String = ""
            Dim sItem As ListViewItem
            Dim sReader As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            sReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sRecord = sReader.ReadLine()
                    If sRecord Is Nothing = False Then
                        sSplit = sRecord.Split(sSeperator)
                        sItem = New ListViewItem(sSplit)
                        ListView5.Items.Add(sItem)
                    End If
                Loop While sRecord Is Nothing = False
                sReader.Close()
            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Grades the typed answer and shows success or failure feedback. It then adds one 15-column
    ''' result row to ListView1 and rewrites the whole list to textfile1. Timer1_Tick runs the same
    ''' recording steps when time runs out.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click

        ' ReponseOk gets the expected answer only at grading time. EnonceFait is the question
        ' statement (fields 1 and 2) followed by the pupil's answer, and ReponseEnonce is the same
        ' statement followed by the expected answer. Both are saved as plain text.
        ReponseOk.Text = Tampon1Ok.Text 'On affecte directement cette valeur "A" à cette zone de texte invisible à l'utilisateur
        EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + ReponseOk.Text

        ' The comparison is an exact string match with no trimming, so a trailing space counts as
        ' wrong. The two If blocks test opposite conditions on unchanged text, so exactly one of
        ' them runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first freezes Chrono at the time left, which the Temps
            ' calculation below reads.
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
            ' Enabling BtnOperation is the only way on to the next question from here.
            BtnOperation.Enabled = True
            ' Row 0 of ListView4 gives the success observation and points. Temps is the time used:
            ' the allowance minus what remains on Chrono. For example, 30 allowed with 18 left
            ' records 12. The subtraction converts both texts to numbers.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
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
            ' A wrong answer takes its observation and points from row 1 of ListView4. The time
            ' allowance still comes from row 0.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If
        ' The same row is built whether or not ListView1 was empty. Its columns are date, user,
        ' subject, lesson, level, prompt, the two encrypted answers, both statements, observation,
        ' time, points, Reste and ResteOk, which are the 15 columns the save loop reads.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim Reponse10() As Byte
                Dim Cle8() As Byte
                Dim Cwp11 As DESCryptoServiceProvider
                Dim Crt8 As ICryptoTransform
                ' The typed answer is stored encrypted. Its UTF-8 bytes go through DES, using the
                ' UTF-8 bytes of an 8-character string as both key and IV, since DES needs exactly
                ' 8 key bytes. The result is then Base64-encoded. With the provider's default CBC
                ' mode and PKCS7 padding, a 5-byte answer pads to 8 bytes and becomes 12 Base64
                ' characters, and an empty answer still yields one block.
                Reponse10 = Encoding.UTF8.GetBytes(Reponse.Text)
                Cle8 = Encoding.UTF8.GetBytes("abcde123")
                Cwp11 = New DESCryptoServiceProvider
                Cwp11.Key() = Cle8
                Cwp11.IV = Cle8
                Crt8 = Cwp11.CreateEncryptor
                Dim Contient7() As Byte
                Contient7 = Crt8.TransformFinalBlock(Reponse10, 0, Reponse10.Length)
                ' Base64 output contains only letters, digits, '+', '/' and '=', so this column
                ' never contains the '|' separator. reponseCoder is not a local variable, so the
                ' last encoded value stays after the handler returns.
                reponseCoder = Convert.ToBase64String(Contient7)
                .SubItems.Add(reponseCoder)
                Dim ReponseOk10() As Byte
                Dim Cle9() As Byte
                Dim Cwp12 As DESCryptoServiceProvider
                Dim Crt9 As ICryptoTransform
                ' The expected answer goes through the same DES and Base64 steps with its own
                ' provider and lands in column 7. Because the key and IV are fixed, equal texts
                ' always produce equal encodings.
                ReponseOk10 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Cle9 = Encoding.UTF8.GetBytes("abcde123")
                Cwp12 = New DESCryptoServiceProvider
                Cwp12.Key() = Cle9
                Cwp12.IV = Cle9
                Crt9 = Cwp12.CreateEncryptor
                Dim Contient9() As Byte
                Contient9 = Crt9.TransformFinalBlock(ReponseOk10, 0, ReponseOk10.Length)
                reponseOkCoder = Convert.ToBase64String(Contient9)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                ' Reste and ResteOk fill columns 13 and 14. This handler clears Reste afterwards
                ' but never changes ResteOk, so ResteOk repeats whatever it holds.
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            ' This builds the same 15 columns with the same encryption as the branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim Reponse10() As Byte
                Dim Cle8() As Byte
                Dim Cwp11 As DESCryptoServiceProvider
                Dim Crt8 As ICryptoTransform
                Reponse10 = Encoding.UTF8.GetBytes(Reponse.Text)
                Cle8 = Encoding.UTF8.GetBytes("abcde123")
                Cwp11 = New DESCryptoServiceProvider
                Cwp11.Key() = Cle8
                Cwp11.IV = Cle8
                Crt8 = Cwp11.CreateEncryptor
                Dim Contient7() As Byte
                Contient7 = Crt8.TransformFinalBlock(Reponse10, 0, Reponse10.Length)
                reponseCoder = Convert.ToBase64String(Contient7)
                .SubItems.Add(reponseCoder)
                Dim ReponseOk10() As Byte
                Dim Cle9() As Byte
                Dim Cwp12 As DESCryptoServiceProvider
                Dim Crt9 As ICryptoTransform
                ReponseOk10 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Cle9 = Encoding.UTF8.GetBytes("abcde123")
                Cwp12 = New DESCryptoServiceProvider
                Cwp12.Key() = Cle9
                Cwp12.IV = Cle9
                Crt9 = Cwp12.CreateEncryptor
                Dim Contient9() As Byte
                Contient9 = Crt9.TransformFinalBlock(ReponseOk10, 0, ReponseOk10.Length)
                reponseOkCoder = Convert.ToBase64String(Contient9)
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
        ' Resets the working fields for the next question, and refreshes DateDuJour so the next
        ' row gets its own timestamp. Clearing a non-empty Reponse fires Reponse_TextChanged,
        ' which re-enables BtnReponse.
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


        ' Creating a StreamWriter on a path overwrites the file, so the whole of ListView1 is
        ' rewritten on every answer. Every row, including rows loaded at start, needs at least 15
        ' columns, or SubItems(14) throws.
        Dim strContenu As New StreamWriter(textfile1)
        For Each Liste As ListViewItem In ListView1.Items
            ' Fields are joined with '|' in column order, so a loader like Fill_TreeView splits
            ' each line back into the same 15 positions.
            strContenu.WriteLine(Liste.Text + "|" + Liste.SubItems(1).Text + "|" + Liste.SubItems(2).Text + "|" + Liste.SubItems(3).Text + "|" + Liste.SubItems(4).Text + "|" + Liste.SubItems(5).Text + "|" + Liste.SubItems(6).Text + "|" + Liste.SubItems(7).Text + "|" + Liste.SubItems(8).Text + "|" + Liste.SubItems(9).Text + "|" + Liste.SubItems(10).Text + "|" + Liste.SubItems(11).Text + "|" + Liste.SubItems(12).Text + "|" + Liste.SubItems(13).Text + "|" + Liste.SubItems(14).Text)
        Next
        strContenu.Close()
        ' This must come after Reponse is cleared above, because that clear re-enables the button
        ' through TextChanged.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws the next question. It restarts the countdown from the allowance in row 0 of ListView4,
    ''' redraws the numbers and the random question by the same formulas Load uses, and reopens the
    ''' answer box with the feedback hidden.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Chrono is reset here. Otherwise the countdown would carry on from the value the previous
        ' question left behind.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text 'Chronométrage affecté à la question
        Randomize()
        Dim NombreAleatoire As Integer
        NombreAleatoire = Int(20 * (Rnd() + 0)) 'Intervalle du nombre aléatoire
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * NombreAleatoire
        ' Same index formula as in Load: with 8 questions and Rnd = 0.99, i = Int(7.92) = 7, the
        ' last row.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirHomonym = ListView5.Items.Item(i)

        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text + EnglishQuestionDevoirHomonym.SubItems(1).Text
        ' Tampon1Ok now holds the new expected answer, and ReponseOk is cleared below so the
        ' previous answer does not stay on screen.
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        ' BtnReponse stays disabled until the pupil types something. Reste is enabled here but
        ' stays hidden.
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
    ''' Each tick converts Chrono's text to a number, subtracts one and stores it back as text. When
    ''' it reaches 0, the question is closed as failed and recorded the same way as a wrong answer
    ''' in BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' This comparison is numeric. Timer1 stops at 0, so this branch runs once per question,
        ' and Temps then records the full allowance, for example 30 − 0 = 30.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever has been typed so far is written into EnonceFait as given. The failure
            ' observation and points from row 1 of ListView4 apply whatever that text is.
            ReponseOk.Text = Tampon1Ok.Text 'On affecte directement cette valeur "A" à cette zone de texte invisible à l'utilisateur
            EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            ' Same 15-column row and encryption as in BtnReponse_Click, so lines written on
            ' timeout have the same layout as graded ones.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim Reponse10() As Byte
                    Dim Cle8() As Byte
                    Dim Cwp11 As DESCryptoServiceProvider
                    Dim Crt8 As ICryptoTransform
                    Reponse10 = Encoding.UTF8.GetBytes(Reponse.Text)
                    Cle8 = Encoding.UTF8.GetBytes("abcde123")
                    Cwp11 = New DESCryptoServiceProvider
                    Cwp11.Key() = Cle8
                    Cwp11.IV = Cle8
                    Crt8 = Cwp11.CreateEncryptor
                    Dim Contient7() As Byte
                    Contient7 = Crt8.TransformFinalBlock(Reponse10, 0, Reponse10.Length)
                    reponseCoder = Convert.ToBase64String(Contient7)
                    .SubItems.Add(reponseCoder)
                    Dim ReponseOk10() As Byte
                    Dim Cle9() As Byte
                    Dim Cwp12 As DESCryptoServiceProvider
                    Dim Crt9 As ICryptoTransform
                    ReponseOk10 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Cle9 = Encoding.UTF8.GetBytes("abcde123")
                    Cwp12 = New DESCryptoServiceProvider
                    Cwp12.Key() = Cle9
                    Cwp12.IV = Cle9
                    Crt9 = Cwp12.CreateEncryptor
                    Dim Contient9() As Byte
                    Contient9 = Crt9.TransformFinalBlock(ReponseOk10, 0, ReponseOk10.Length)
                    reponseOkCoder = Convert.ToBase64String(Contient9)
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
                    Dim Reponse10() As Byte
                    Dim Cle8() As Byte
                    Dim Cwp11 As DESCryptoServiceProvider
                    Dim Crt8 As ICryptoTransform
                    Reponse10 = Encoding.UTF8.GetBytes(Reponse.Text)
                    Cle8 = Encoding.UTF8.GetBytes("abcde123")
                    Cwp11 = New DESCryptoServiceProvider
                    Cwp11.Key() = Cle8
                    Cwp11.IV = Cle8
                    Crt8 = Cwp11.CreateEncryptor
                    Dim Contient7() As Byte
                    Contient7 = Crt8.TransformFinalBlock(Reponse10, 0, Reponse10.Length)
                    reponseCoder = Convert.ToBase64String(Contient7)
                    .SubItems.Add(reponseCoder)
                    Dim ReponseOk10() As Byte
                    Dim Cle9() As Byte
                    Dim Cwp12 As DESCryptoServiceProvider
                    Dim Crt9 As ICryptoTransform
                    ReponseOk10 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Cle9 = Encoding.UTF8.GetBytes("abcde123")
                    Cwp12 = New DESCryptoServiceProvider
                    Cwp12.Key() = Cle9
                    Cwp12.IV = Cle9
                    Crt9 = Cwp12.CreateEncryptor
                    Dim Contient9() As Byte
                    Contient9 = Crt9.TransformFinalBlock(ReponseOk10, 0, ReponseOk10.Length)
                    reponseOkCoder = Convert.ToBase64String(Contient9)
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
            ' Resets the working fields, as BtnReponse_Click does after recording.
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


            ' Overwrites textfile1 with every row of ListView1. Each row needs at least 15
            ' columns.
            Dim strContenu As New StreamWriter(textfile1)
            For Each Liste As ListViewItem In ListView1.Items
                strContenu.WriteLine(Liste.Text + "|" + Liste.SubItems(1).Text + "|" + Liste.SubItems(2).Text + "|" + Liste.SubItems(3).Text + "|" + Liste.SubItems(4).Text + "|" + Liste.SubItems(5).Text + "|" + Liste.SubItems(6).Text + "|" + Liste.SubItems(7).Text + "|" + Liste.SubItems(8).Text + "|" + Liste.SubItems(9).Text + "|" + Liste.SubItems(10).Text + "|" + Liste.SubItems(11).Text + "|" + Liste.SubItems(12).Text + "|" + Liste.SubItems(13).Text + "|" + Liste.SubItems(14).Text)
            Next
            strContenu.Close()
            ' BtnReponse is disabled after the clear that may have re-enabled it. BtnOperation is
            ' enabled so the pupil can draw another question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer enables BtnReponse, including the clears done in code when Reponse
    ''' held text. The handlers that clear it disable the button again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
