Imports System.IO
Partial Public Class FC1DevoirSymetriePoint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the number texts that are cleared after each answer, together with Nombre2, which
    ''' is made visible when the answer matches.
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
    ''' <summary>
    ''' Holds the statement of the operation that is saved into each result record; it is copied
    ''' from Reponse when k is 0.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Result log: one row per answered question, loaded from GestionDevoirCycle1.txt at startup
    ''' and written back in full to textfile1 after each answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Scoring options: row 0 holds the observation, points and starting time for a right answer,
    ''' and row 1 holds the observation and points for a wrong one.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Image list: column 1 of row 0 is the file path of the figure shown with every question.
    ''' </summary>
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Question bank: each row holds the operation text in column 0 and its expected answer in
    ''' column 1.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Index of the current question in ListView5, drawn at random in the range 0 to Count - 1.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Only its value 0 is tested, in BtnReponse_Click, where it decides whether the statement and
    ''' expected answer are copied into the record fields.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' Row of ListView5 currently asked; it is reassigned each time a new question is drawn.
    ''' </summary>
    Dim C1QuestionSymetrie As ListViewItem
    ''' <summary>
    ''' Base64 text of the DES-encrypted user answer, stored in column 6 of the result record.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the DES-encrypted expected answer, stored in column 7 of the result record.
    ''' </summary>
    Dim reponseOkCoder As String
    ''' <summary>
    ''' Whole number from 10 to 79, drawn again with each new question.
    ''' </summary>
    Dim AB As Double

    ''' <summary>
    ''' Loads the six pipe-separated data files into their ListViews before any of them is indexed,
    ''' because the lines that follow read fixed rows from them and would throw on an empty list.
    ''' </summary>
    Private Sub FC1DevoirSymetriePoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Fills the result log, so new answers are appended after the rows already on disk when
        ' the file is rewritten.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionSymetriePoint.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")
        ' Symmetry is the only level offered, so item 0 is always that entry.
        NiveauFait.Items.Add("Symmetry")
        NiveauFait.Text = NiveauFait.Items(0)
        ' These first visibility settings are overridden further down once a question has been
        ' drawn.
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


        ' The Date is converted to text in the current culture's format, and the saved records
        ' carry that text as their first field.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Reads fixed rows, so MatiereC1.txt needs at least one line and LeconC1.txt at least
        ' eleven, or an out-of-range exception stops the load.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(10).SubItems(0).Text
        ' i is still 0 here, so this takes the first question and needs ListView5 to hold at least
        ' one row.
        C1QuestionSymetrie = ListView5.Items(i)

        ' The starting value put in Chrono comes from column 2 of the first option row, and Temps
        ' is later computed against this same value.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so Int of 1 times it is 0 and the
        ' figure branch runs on every load.
        Dim ChoixFigure As Integer = Int(1 * (Rnd() + 0))
        If ChoixFigure = 0 Then
            Figure.Image = Image.FromFile("" & ListView6.Items(0).SubItems(1).Text & "")
            ' Example: Rnd of 0.5 gives Int(35) + 10 = 45, and the bounds of Rnd keep the result
            ' between 10 and 79.
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' Example: with 12 questions and Rnd of 0.9, Int(10.8) gives index 10, and Rnd never
            ' reaching 1 keeps i below Count.
            i = Int((i) * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            ' The expected answer is kept in Tampon1Ok, and BtnReponse_Click compares the typed
            ' answer against it.
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If


        ' Puts the form in answering mode: the mask is hidden, the answer box is enabled, the
        ' countdown is shown and the level cannot be changed until the question is answered.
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
        Reponse.Text = ""
    End Sub


    ''' <summary>
    ''' Reads a text file line by line into ListView1, splitting each line on the pipe so that the
    ''' first field becomes the item text and the others become its subitems. It returns True when
    ''' no exception occurred and False otherwise.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            ' An empty path falls back to textfile1, while the optional default is used only when
            ' the caller passes no argument.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passes, the pipe is used, matching the format that
            ' BtnReponse_Click writes.
            sSeperator = "|"

            ' A missing file makes this constructor throw before the Exists test, so the empty
            ' Catch returns False and leaves the list unchanged.
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    ' ReadLine returns Nothing at end of file, and that same test ends the loop,
                    ' so the last Nothing is never split.
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView1.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            ' Reached only when nothing above threw, so a False result means the list may be empty
            ' or only partly filled.
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function


    ''' <summary>
    ''' Same loader as Fill_TreeView but targeting ListView2, the subject list, with textfile2 as
    ''' the fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView2.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function


    ''' <summary>
    ''' Same loader targeting ListView3, the lesson list; the Load handler later reads its row 10,
    ''' so the file needs eleven lines.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView3.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function

    ''' <summary>
    ''' Same loader targeting ListView4, whose first two rows give the observation, points and time
    ''' used for scoring.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView4.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function

    ''' <summary>
    ''' Same loader targeting ListView5, the question bank; each line needs at least two fields
    ''' because column 1 is read as the expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView5.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function

    ''' <summary>
    ''' Same loader targeting ListView6; column 1 of its first line must be an image path that
    ''' Image.FromFile can open.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryString() As String
        Dim aryContent As New ArrayList
        Dim blnRet As Boolean = False
        Dim LstVwItm As ListViewItem
        Dim sr As StreamReader
        Dim s As String
        Dim ex As Exception

        Try
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"

            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        aryString = s.Split(sSeperator)
                        LstVwItm = New ListViewItem(aryString)
                        ListView6.Items.Add(LstVwItm)
                    End If

                Loop Until s Is Nothing
                sr.Close()
            End If
            blnRet = True
        Catch ex
        End Try

        Return blnRet
    End Function

    ''' <summary>
    ''' Checks the typed answer, shows the success or failure feedback, appends a 15-field record to
    ''' ListView1, rewrites the whole log file and clears the inputs for the next question from
    ''' BtnOperation.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is copied into ReponseOk first, because it is both displayed and
        ' encrypted into the record below.
        ReponseOk.Text = Tampon1Ok.Text

        If k = 0 Then
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If

        ' This is an exact, case-sensitive string comparison, so extra spaces or a different
        ' letter case count as a wrong answer.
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
            ' A right answer takes its observation and points from row 0 of the option list.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Both texts are converted to numbers for the subtraction: a starting value of 60 with
            ' Chrono showing 45 gives 15.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' This test is the exact negation of the one above, so exactly one of the two blocks runs
        ' for each answer.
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
            ' A wrong answer takes its observation and points from row 1, while the elapsed time
            ' still uses the starting value in row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' Both branches build the same column layout, and the writer below depends on that fixed
        ' order of 15 fields.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                'Récupére la date du jour
                .SubItems.Add(NomUtilisateur.Text)
                'Récupére le nom de l'utilisateur
                .SubItems.Add(MatiereFait.Text)
                'Récupére le nom de la matiere
                .SubItems.Add(LessonFait.Text)
                'Récupére la lecon de la matiere
                .SubItems.Add(NiveauFait.Text)
                'Récupére le niveau de la Lecon
                .SubItems.Add(OperationFait.Text)
                'Récupére l'opération a resoudre
                '******Encodage des deux reponse deux associés******
                Dim data1, keyByte1, encoded1 As Byte()

                ' The answer text is turned into UTF-8 bytes because the DES transform works on
                ' bytes rather than strings.
                data1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES needs an 8-byte key, and this fixed 8-character ASCII string gives exactly 8
                ' UTF-8 bytes, which are also used as the IV.
                keyByte1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = keyByte1
                des.IV = keyByte1
                Dim encrypt As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor
                ' With the provider's default padding, the output is rounded up to a multiple of 8
                ' bytes: a 5-byte answer gives 8 bytes, which is 12 Base64 characters.
                encoded1 = encrypt.TransformFinalBlock(data1, 0, data1.Length)
                reponseCoder = Convert.ToBase64String(encoded1)

                ' Column 6 holds the encrypted user answer, so reading the stored text back needs
                ' the same key and IV.
                .SubItems.Add(reponseCoder)
                'Récupére le codage de la réponse de l'utilisateur
                Dim data2, keyByte2, encoded2 As Byte()

                ' The expected answer goes through its own provider instance, with the same key
                ' and IV as the user answer.
                data2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyByte2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des1.Key = keyByte2
                des1.IV = keyByte2
                Dim encrypt2 As System.Security.Cryptography.ICryptoTransform = des1.CreateEncryptor
                encoded2 = encrypt2.TransformFinalBlock(data2, 0, data2.Length)
                reponseOkCoder = Convert.ToBase64String(encoded2)
                ' Column 7 holds the encrypted expected answer.
                .SubItems.Add(reponseOkCoder)

                'Récupére le codage de la réponse exacte
                .SubItems.Add(EnonceFait.Text)
                'Récupére l'enoncé de l'opération a resoudre
                .SubItems.Add(ReponseEnonce.Text)
                'Récupére la Reponse de l'enoncé
                .SubItems.Add(Observation.Text)
                ' Columns 11 to 14 hold the elapsed time, points, remainder and expected
                ' remainder, in the order the writer expects them.
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                'Récupére le point obtenu 
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            ' Same record layout as the branch above, used when the log already has rows.
            With ListView1.Items.Add(DateDuJour.Text)
                'Récupére la date du jour
                .SubItems.Add(NomUtilisateur.Text)
                'Récupére le nom de l'utilisateur
                .SubItems.Add(MatiereFait.Text)
                'Récupére le nom de la matiere
                .SubItems.Add(LessonFait.Text)
                'Récupére la lecon de la matiere
                .SubItems.Add(NiveauFait.Text)
                'Récupére le niveau de la Lecon
                .SubItems.Add(OperationFait.Text)
                'Récupére l'opération a resoudre
                '******Encodage des deux reponse deux associés******
                Dim data1, keyByte1, encoded1 As Byte()
                ' Both byte buffers are declared together here, and the second is filled after the
                ' user answer has been added.
                Dim data2, keyByte2, encoded2 As Byte()

                data1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                keyByte1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = keyByte1
                des.IV = keyByte1
                Dim encrypt As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor
                encoded1 = encrypt.TransformFinalBlock(data1, 0, data1.Length)
                reponseCoder = Convert.ToBase64String(encoded1)

                .SubItems.Add(reponseCoder)
                'Récupére le codage de la réponse de l'utilisateur

                data2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyByte2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des1.Key = keyByte2
                des1.IV = keyByte2
                Dim encrypt2 As System.Security.Cryptography.ICryptoTransform = des1.CreateEncryptor
                encoded2 = encrypt2.TransformFinalBlock(data2, 0, data2.Length)
                reponseOkCoder = Convert.ToBase64String(encoded2)
                ' The encrypted expected answer goes into column 7, as in the first branch.
                .SubItems.Add(reponseOkCoder)
                'Récupére le codage de la réponse exacte
                .SubItems.Add(EnonceFait.Text)
                'Récupére l'enoncé de l'opération a resoudre
                .SubItems.Add(ReponseEnonce.Text)
                'Récupére la Reponse de l'enoncé
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                'Récupére le point obtenu 
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        End If
        ' The date and user name are refreshed after the record is stored, so the next record gets
        ' a new timestamp.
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

        ' Opening the writer this way replaces the file's content, so every row in ListView1, old
        ' and new, is written again.
        Dim wrt1 As New StreamWriter(textfile1)
        For Each Fiche As ListViewItem In ListView1.Items
            ' Each row is written as 15 pipe-joined fields, and a row loaded with fewer fields
            ' makes SubItems(n) throw and stops the rewrite.
            wrt1.WriteLine(Fiche.Text & "|" & Fiche.SubItems(1).Text & "|" & Fiche.SubItems(2).Text & "|" & Fiche.SubItems(3).Text & "|" & Fiche.SubItems(4).Text & "|" & Fiche.SubItems(5).Text & "|" & Fiche.SubItems(6).Text & "|" & Fiche.SubItems(7).Text & "|" & Fiche.SubItems(8).Text & "|" & Fiche.SubItems(9).Text & "|" & Fiche.SubItems(10).Text & "|" & Fiche.SubItems(11).Text & "|" & Fiche.SubItems(12).Text & "|" & Fiche.SubItems(13).Text & "|" & Fiche.SubItems(14).Text)
        Next Fiche
        ' Closing flushes the buffered lines, so the file is complete only after this call.
        wrt1.Close()
        ' The button is disabled so the same answer cannot be logged twice, and BtnOperation,
        ' enabled above, draws the next question.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a new question in the same way as the Load handler and puts the form back into
    ''' answering mode with the countdown restarted.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start()

        ' The countdown is reset to the same starting value that BtnReponse_Click subtracts from.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' As in the Load handler, this value is 0, so a figure and a question are drawn on every
        ' click.
        Dim ChoixFigure As Integer = Int(1 * (Rnd() + 0))
        If ChoixFigure = 0 Then
            ' The figure image is replaced through RemplacerImage rather than by assigning
            ' Image.FromFile directly as the Load handler does.
            RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(1).Text & "")
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' The range is the same 0 to Count - 1 as at load, so the same question can come up
            ' again.
            i = Int((i) * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If

        ' Hides the previous result's feedback and locks the level choice while the new question
        ' is open.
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
        ' Clears the previous answer and remainder so that the fields of the last record do not
        ' carry over into the next answer.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

End Class
