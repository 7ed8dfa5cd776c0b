Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Collections
Imports System.Reflection
Imports System.CodeDom
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Security.Cryptography
Imports System.IO.IsolatedStorage 'inclusion de la bibliothèque pour les permissions de lecture et ou d'écriture


Partial Public Class C1DevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form first shows. It fills the five list views from their pipe-separated
    ''' files, adds the three levels to NiveauFait, hides the result widgets until a level is
    ''' picked, and sets the header labels. The fills must come first because the last three lines
    ''' index into ListView2, ListView3 and ListView5.
    ''' </summary>
    Private Sub C1DevoirAntoSynoHomo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName()

        ' GestionDevoirCycle1.txt holds the saved answer history; its rows land in ListView1,
        ' which BtnReponse_Click appends to and then writes back to the same file.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        ' The insertion order fixes the indices tested elsewhere: 0 is Antonyme, 1 Homonyme, 2
        ' Synonyme, and each index selects its own block of columns in a question row.
        NiveauFait.Items.Add("Antonyme")
        NiveauFait.Items.Add("Homonyme")
        NiveauFait.Items.Add("Synonyme")

        ' Everything tied to a question stays hidden or disabled until a level is chosen, since no
        ' question is drawn and no timer runs yet.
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

        ' Assigning a Date to Text converts it to a string in the current culture's format.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Takes the first column of the second line of Matiere.txt and the second column of the
        ' third line of Lecon.txt, so those files need at least two and three lines, or an
        ' ArgumentOutOfRangeException ends the handler.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(1).Text
        ' Uses whatever value i holds at load time; the level handler later replaces both i and
        ' this item with a random pick.
        QuestionAntoSynoHomo = ListView5.Items(i)
    End Sub

#Region "Function pour importer les données"

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line, each line split on the pipe
    ''' into the item text and its subitems; returns True unless an exception was caught and shown
    ''' in a message box. Fill_TreeView2 to Fill_TreeView5 follow the same steps for ListView2 to
    ''' ListView5.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As ArrayList = New ArrayList()
        Dim blnReturn As Boolean = False
        Try
            Dim strFileData As String = ""
            Dim aryToken() As String
            Dim item As ListViewItem
            Dim objReader As System.IO.StreamReader
            ' An empty path falls back to the textfile1 field; the default parameter value applies
            ' only when the caller omits the argument.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator parameter is overwritten here, so every call splits on the pipe
            ' whatever was passed.
            sSeperator = "|"
            'Read data from file

            If System.IO.File.Exists(sPath) Then
                ' This function opens the reader only after the existence check, so a missing
                ' history file just leaves ListView1 empty and still returns True.
                objReader = New System.IO.StreamReader(sPath)
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop.
                Do
                    strFileData = objReader.ReadLine
                    If Not strFileData Is Nothing Then
                        ' A line "a|b|c" gives three tokens, with "a" as the item text and "b",
                        ' "c" as subitems; an empty line gives one empty token and so one blank
                        ' row.
                        aryToken = strFileData.Split(sSeperator)
                        item = New ListViewItem(aryToken)
                        ListView1.Items.Add(item)
                    End If
                Loop Until strFileData Is Nothing
                objReader.Close()
            End If
            ' Reached whenever no exception occurred, including when the file did not exist.
            blnReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnReturn

    End Function
    ''' <summary>
    ''' Fills ListView2 from the subject file with the same steps.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As ArrayList = New ArrayList()
        Dim blnReturn As Boolean = False
        Try
            Dim strFileData As String = ""
            Dim aryToken() As String
            Dim item As ListViewItem
            Dim objReader As System.IO.StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            'Read data from file

            objReader = New System.IO.StreamReader(sPath)
            ' The reader was already opened above, so a missing file throws FileNotFoundException
            ' before this check; the Catch shows its message and the function returns False.
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    strFileData = objReader.ReadLine
                    If Not strFileData Is Nothing Then
                        aryToken = strFileData.Split(sSeperator)
                        item = New ListViewItem(aryToken)
                        ListView2.Items.Add(item)
                    End If
                Loop Until strFileData Is Nothing
                objReader.Close()
            End If
            blnReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnReturn

    End Function
    ''' <summary>
    ''' Fills ListView3 from the lesson file with the same steps.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As ArrayList = New ArrayList()
        Dim blnReturn As Boolean = False
        Try
            Dim strFileData As String = ""
            Dim aryToken() As String
            Dim item As ListViewItem
            Dim objReader As System.IO.StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            'Read data from file

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    strFileData = objReader.ReadLine
                    If Not strFileData Is Nothing Then
                        aryToken = strFileData.Split(sSeperator)
                        item = New ListViewItem(aryToken)
                        ListView3.Items.Add(item)
                    End If
                Loop Until strFileData Is Nothing
                objReader.Close()
            End If
            blnReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnReturn

    End Function
    ''' <summary>
    ''' Fills ListView4 from the result options file; row 0 supplies the success observation, points
    ''' and starting Chrono value, row 1 the failure observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As ArrayList = New ArrayList()
        Dim blnReturn As Boolean = False
        Try
            Dim strFileData As String = ""
            Dim aryToken() As String
            Dim item As ListViewItem
            Dim objReader As System.IO.StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            'Read data from file

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    strFileData = objReader.ReadLine
                    If Not strFileData Is Nothing Then
                        aryToken = strFileData.Split(sSeperator)
                        item = New ListViewItem(aryToken)
                        ListView4.Items.Add(item)
                    End If
                Loop Until strFileData Is Nothing
                objReader.Close()
            End If
            blnReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnReturn

    End Function
    ''' <summary>
    ''' Fills ListView5 with the question bank; each row needs at least 17 columns because the level
    ''' handlers read up to index 16.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryList As ArrayList = New ArrayList()
        Dim blnReturn As Boolean = False
        Try
            Dim strFileData As String = ""
            Dim aryToken() As String
            Dim item As ListViewItem
            Dim objReader As System.IO.StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            'Read data from file

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    strFileData = objReader.ReadLine
                    If Not strFileData Is Nothing Then
                        aryToken = strFileData.Split(sSeperator)
                        item = New ListViewItem(aryToken)
                        ListView5.Items.Add(item)
                    End If
                Loop Until strFileData Is Nothing
                objReader.Close()
            End If
            blnReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnReturn

    End Function
#End Region

    ''' <summary>
    ''' Starts a new question for the chosen level: starts the timer, loads Chrono, picks a random
    ''' row of ListView5, shows that level's question columns and keeps the expected answer in
    ''' Tampon1Ok, then locks the level list until BtnReponse_Click unlocks it. A SelectedIndex of
    ''' -1 matches no branch.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim operateur As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 keeps running until BtnReponse_Click stops it.
            Timer1.Start()
            ' Chrono starts from column 2 of the first result option row; BtnReponse_Click later
            ' subtracts the current Chrono from this same value.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Seeds Rnd from the system timer so the picks differ between runs.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) is 0 to 19 and Int(100 * Rnd()) +
            ' 1 is 1 to 100; for example Rnd values 0.37 and 0.37 give 7 and 38.
            operateur = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The Text strings are converted to numbers for the multiplication and back to text;
            ' with Nombre2 38 and operateur 7, Nombre1 becomes 266.
            Nombre1.Text = Nombre2.Text * operateur
            'recuperation dynamique du ListView
            i = ListView5.Items.Count
            ' With 12 rows and Rnd 0.5 this gives index 6; the range is 0 to Count minus 1, and an
            ' empty ListView5 makes the next line throw.
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 0 uses columns 0 to 4 of a question row: 0 and 1 form the shown question, 4 is
            ' the expected answer, and 2, 1, 3 build the statement in BtnReponse_Click.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text & QuestionAntoSynoHomo.SubItems(1).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text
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
            ' Locking the level list keeps the selected index fixed while the answer is pending,
            ' since BtnReponse_Click branches on it.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Here Nombre1 is 0 to 9999, drawn independently of Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'recuperation dynamique du ListView
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 1 uses columns 5 to 10: 5, 6, 7 form the question, 10 is the expected answer,
            ' and 8, 6, 9 build the statement.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(7).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'recuperation dynamique du ListView
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 2 uses columns 11 to 16: 11, 12, 13 form the question, 16 is the expected
            ' answer, and 14, 12, 15 build the statement.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(13).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(16).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Grades the typed answer for the current level, shows the success or failure widgets, and
    ''' fills Observation, Point and Temps from ListView4. It then appends a 15-column record to
    ''' ListView1, clears the form fields and rewrites the whole history file from ListView1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait rebuilds the statement with the learner's answer at the end,
            ' ReponseEnonce with the expected one, so both can be stored side by side.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & ReponseOk.Text
            ' The two tests below are exact opposites, so exactly one of them runs for each
            ' answer.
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
                ' Row 0 of ListView4 holds the values for a correct answer, row 1 those for a
                ' wrong one.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both strings are converted to numbers for the subtraction; a start value of 60
                ' and a Chrono of 45 give 15.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' Same steps as above, but showing the failure image and text and taking row 1's
            ' observation and points.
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        ' Level 1 grades the same way, building its statements from columns 8, 6 and 9.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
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
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If
        ' Level 2 grades the same way, building its statements from columns 14, 12 and 15.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & ReponseOk.Text
            ' ReponseOk was just copied from Tampon1Ok, so this compares against the same expected
            ' answer as the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            If Reponse.Text <> ReponseOk.Text Then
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        'cette portion copie dans le ListView les elements appropriés
        If ListView1.Items.Count = 0 Then
            ' The row holds the date, user, subject, lesson, level, question, the two encrypted
            ' answers, the two statements, observation, time, points, Reste and ResteOk. That is
            ' 15 columns in all, matching indices 0 to 14 written to the file below.
            Dim lvItems As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            lvItems.SubItems.Add(NomUtilisateur.Text)
            lvItems.SubItems.Add(MatiereFait.Text)
            lvItems.SubItems.Add(LessonFait.Text)
            lvItems.SubItems.Add(NiveauFait.Text)
            lvItems.SubItems.Add(OperationFait.Text)
            ' The learner's answer is turned into UTF-8 bytes, encrypted with DES and stored as
            ' Base64 text.
            Dim clef1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim DES As New DESCryptoServiceProvider

            ' DES takes an 8-byte key and an 8-byte IV; the same 8 bytes are used for both.
            DES.Key = Key1
            DES.IV = Key1

            Dim chiffreurTampon As ICryptoTransform = DES.CreateEncryptor()

            ' With the provider's default CBC mode and PKCS7 padding, the output is rounded up to
            ' the next multiple of 8 bytes, always adding at least one: a 5-byte answer gives 8
            ' bytes, or 12 Base64 characters, and an 8-byte answer gives 16 bytes, or 24
            ' characters.
            Dim resultat1 As Byte() = chiffreurTampon.TransformFinalBlock(clef1, 0, clef1.Length)

            reponseCoder = System.Convert.ToBase64String(resultat1)

            lvItems.SubItems.Add(reponseCoder)

            '-------------------
            Dim clef2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer goes through the same encryption with the same key bytes, so
            ' equal answers give equal Base64 text.
            Dim Key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim DES2 As New DESCryptoServiceProvider

            DES2.Key = Key2
            DES2.IV = Key2

            Dim chiffreurTampon2 As ICryptoTransform = DES2.CreateEncryptor()

            Dim resultat2 As Byte() = chiffreurTampon2.TransformFinalBlock(clef2, 0, clef2.Length)

            reponseOkCoder = System.Convert.ToBase64String(resultat2)


            lvItems.SubItems.Add(reponseOkCoder)
            lvItems.SubItems.Add(EnonceFait.Text)
            lvItems.SubItems.Add(ReponseEnonce.Text)
            lvItems.SubItems.Add(Observation.Text)
            lvItems.SubItems.Add(Temps.Text)
            lvItems.SubItems.Add(Point.Text)
            ' Reste and ResteOk are stored even at levels where Reste is hidden.
            lvItems.SubItems.Add(Reste.Text)
            lvItems.SubItems.Add(ResteOk.Text)
            lvItems = Nothing
        Else
            ' Builds the same record as the branch above; the row count test does not change what
            ' is written.
            Dim lvItems As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            lvItems.SubItems.Add(NomUtilisateur.Text)
            lvItems.SubItems.Add(MatiereFait.Text)
            lvItems.SubItems.Add(LessonFait.Text)
            lvItems.SubItems.Add(NiveauFait.Text)
            lvItems.SubItems.Add(OperationFait.Text)

            Dim clef1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New DESCryptoServiceProvider
            DES.Key = Key1
            DES.IV = Key1
            Dim chiffreurTampon As ICryptoTransform = DES.CreateEncryptor()
            Dim resultat1 As Byte() = chiffreurTampon.TransformFinalBlock(clef1, 0, clef1.Length)
            reponseCoder = System.Convert.ToBase64String(resultat1)
            lvItems.SubItems.Add(reponseCoder)
            '-------------------
            Dim clef2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider
            DES2.Key = Key2
            DES2.IV = Key2
            Dim chiffreurTampon2 As ICryptoTransform = DES2.CreateEncryptor()
            Dim resultat2 As Byte() = chiffreurTampon2.TransformFinalBlock(clef2, 0, clef2.Length)
            reponseOkCoder = System.Convert.ToBase64String(resultat2)
            lvItems.SubItems.Add(reponseOkCoder)
            lvItems.SubItems.Add(EnonceFait.Text)
            lvItems.SubItems.Add(ReponseEnonce.Text)
            lvItems.SubItems.Add(Observation.Text)
            lvItems.SubItems.Add(Temps.Text)
            lvItems.SubItems.Add(Point.Text)
            lvItems.SubItems.Add(Reste.Text)
            lvItems.SubItems.Add(ResteOk.Text)
            lvItems = Nothing
        End If
        'la portion suivante reinitialise les variables de l'interface
        DateDuJour.Text = System.DateTime.Now
        ' Together with the date line above, this resets the header and clears the question and
        ' result fields so the next level pick starts from a blank form; Tampon1Ok, Temps and
        ' ResteOk keep their values.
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

        'la portion suivante enregistre le contenu du listview
        Dim objWriter As New System.IO.StreamWriter(textfile1)

        ' The StreamWriter above truncates textfile1, then every row of ListView1 is written back,
        ' including those loaded at startup, so the file grows by one line per answer. Each row
        ' needs at least 15 columns or SubItems throws, and a pipe inside any field becomes an
        ' extra column when the file is next loaded.
        For Each itm As ListViewItem In ListView1.Items
            objWriter.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)

        Next itm
        ' Closing flushes the buffered lines to disk.
        objWriter.Close()
        ' Disabling submit after recording means a second click cannot append the same answer
        ' again.
        BtnReponse.Enabled = False


    End Sub

End Class
