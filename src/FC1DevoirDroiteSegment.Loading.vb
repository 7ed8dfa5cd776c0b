Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class FC1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a timed quiz on lines and segments. At load, six pipe-delimited text files are read
    ''' into list views that act as tables: the session log, subjects, lessons, result options,
    ''' questions and images. A question row is drawn at random from ListView5. Its wording goes to
    ''' OperationFait and its expected answer to Tampon1Ok, while Timer1 counts Chrono down from the
    ''' allowance in ListView4. BtnReponse compares the answer with the expected one and takes
    ''' observation, points and elapsed time from ListView4. It then appends a 15-column row with
    ''' both answers DES-encrypted to ListView1 and rewrites textfile1 from that list. BtnOperation
    ''' then draws the next question and restarts the countdown, so the two buttons alternate.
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
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox

    Dim i As Integer, k As Integer
    ''' <summary>
    ''' Holds the ListView5 row of the current question; the load handler and BtnOperation_Click
    ''' replace it each time a question is drawn.
    ''' </summary>
    Dim C1QuestionDroiteSegment As ListViewItem

    ''' <summary>
    ''' Base64 text of the encrypted user answer for the row being logged; it is overwritten on
    ''' every submission and timeout and goes into column 6 of the ListView1 row.
    ''' </summary>
    Private reponseCoder As String
    ''' <summary>
    ''' Base64 text of the encrypted expected answer, overwritten alongside reponseCoder and stored
    ''' in column 7 of the logged row.
    ''' </summary>
    Private reponseOkCoder As String

    Private AB As Double

    ''' <summary>
    ''' Loads every table first because the rest of the handler indexes straight into them.
    ''' ListView2 row 0, ListView3 row 11, ListView4 row 0 and ListView6 row 0 must exist, or an
    ''' ArgumentOutOfRangeException escapes the Load event. The first block of visibility settings
    ''' is superseded by the second. The form ends with a question drawn, the countdown running,
    ''' Reponse enabled and BtnReponse disabled.
    ''' </summary>
    Private Sub FC1DevoirDroiteSegment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        ' Rows of GestionDevoirCycle1.txt become ListView1, the log that submissions and timeouts
        ' append to and write back. Each line needs at least 15 fields, because the write-back
        ' loop reads SubItems(1) to SubItems(14) of every row.
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lesson names; only row 11 of this table is read below.
        Me.Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt rows are read by position. Row 0 gives observation and points for a
        ' right answer plus, in its third field, the countdown allowance. Row 1 gives observation
        ' and points for a wrong or late answer.
        Me.Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Each line of FQuestionDroiteSegment.txt is one question: field 0 is the wording shown in
        ' OperationFait and field 1 the expected answer.
        Me.Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionDroiteSegment.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Only row 0 of ListView6 is used; its third field is the image path for Figure.
        Me.Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")


        ' A single level entry, selected at once so NiveauFait.Text is not empty when a row is
        ' logged.
        NiveauFait.Items.Add("Right-hand sides and segment of right-hand sides")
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

        ' Subject is fixed to the first field of the first line of MatiereC1.txt.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text

        ' Lesson is fixed to row 11 of ListView3, so LeconC1.txt needs at least 12 lines.
        LessonFait.Text = ListView3.Items(11).SubItems(0).Text

        C1QuestionDroiteSegment = ListView5.Items(i)

        ' Ticks are handled only after this handler returns, so Chrono is already set when
        ' Timer1_Tick first decrements it.
        Timer1.Start()

        ' Countdown starts at the allowance in ListView4 row 0, field 2. Timer1_Tick subtracts 1
        ' per tick, and the elapsed time is later computed as this allowance minus Chrono.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' Rnd() returns a value in [0, 1), so 1 * Rnd() truncates to 0 and resultat is always 0;
        ' the branch below always runs.
        Dim resultat As Integer = Int(1 * (Rnd() + 0))

        If resultat = 0 Then
            Figure.Image = Image.FromFile("" & ListView6.Items(0).SubItems(2).Text & "")

            ' Int of 70 * Rnd() is 0 to 69, so AB ranges from 10 to 79; Rnd() of 0.5 gives Int(35)
            ' + 10 = 45.
            AB = Int((70) * (Rnd() + 0)) + 10

            i = ListView5.Items.Count    'comptage du nombre de ligne de l'enonce
            ' Scales the row count to an index from 0 to count - 1: with 20 questions and Rnd() of
            ' 0.37, Int(7.4) gives 7. An empty ListView5 gives 0 and the lookup below throws.
            i = Int(i * (Rnd() + 0))     'ici i pour numero du chiffre tampon de l'enonce tourné par le random
            C1QuestionDroiteSegment = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            ' ReponseOk stays empty during the question; a submission or timeout copies Tampon1Ok
            ' into it.
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text

        End If

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        ' Answer entry opens, but BtnReponse stays disabled until Reponse_TextChanged fires on the
        ' first edit.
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
    ''' Reads a pipe-delimited file line by line into ListView1, one ListViewItem per line, with
    ''' field 0 as the item text and later fields as subitems. Rows are appended to whatever the
    ''' list already holds. Returns True once the whole file is read. Any exception, a missing file
    ''' included, is caught and leaves False, with the rows read so far kept.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                ' An empty path falls back to textfile1.
                sPath = textfile1
            End If


            ' The separator argument is overwritten, so every file is split on | whatever the
            ' caller passes.
            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            ' A missing file already throws when the StreamReader is created, and the Catch turns
            ' that into False, so this block runs only for a file that exists.
            If File.Exists(sPath) = True Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        ' A line with no | yields one field and a one-column item; an empty line
                        ' yields a single empty field.
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView1.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            ' Reached only when reading finished without an exception.
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, filling ListView2 and falling back to textfile2 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                sPath = textfile2
            End If


            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            If File.Exists(sPath) = True Then
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView2.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, filling ListView3 and falling back to textfile3 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                sPath = textfile3
            End If


            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            If File.Exists(sPath) = True Then
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView3.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, filling ListView4 and falling back to textfile4 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                sPath = textfile4
            End If


            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            If File.Exists(sPath) = True Then
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView4.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, filling ListView5 with the question table and falling back to
    ''' textfile5 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                sPath = textfile5
            End If


            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            If File.Exists(sPath) = True Then
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView5.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView, filling ListView6 and falling back to textfile6 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim strstringItems() As String
        Dim colItem As New ArrayList
        Dim bOk As Boolean = False
        Dim lstItem As ListViewItem
        Dim DecrireMatiere As StreamReader

        Dim sLine As String
        Try
            sLine = ""

            '-----------------------------------------------------
            ' Si aucun d'es'associeur n'est differents de celui 
            ' par defaut alors il recupere celui par defaut, ici c'est "|"
            '-----------------------------------------------------
            If Len(sPath) = 0 Then

                sPath = textfile6
            End If


            sSeperator = "|"

            '-----------------------------------------------------
            'On cree une instance de streamreader
            '-----------------------------------------------------
            DecrireMatiere = New StreamReader(sPath)

            If File.Exists(sPath) = True Then
                Me.ListView6.View = View.Details
                Me.ListView6.GridLines = True
                Me.ListView6.FullRowSelect = True
                Do

                    sLine = DecrireMatiere.ReadLine()
                    If sLine IsNot Nothing Then
                        strstringItems = sLine.Split(sSeperator)

                        '------------------------------------
                        ' Explode ligne dans le tableau selon les sepateurs donnés
                        '------------------------------------
                        lstItem = New ListViewItem(strstringItems)
                        Me.ListView6.Items.Add(lstItem)

                    End If
                Loop While sLine IsNot Nothing
                DecrireMatiere.Close()
            End If
            bOk = True
        Catch ex As Exception

        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Scores the submitted answer, logs it and saves the whole log. The two If blocks test
    ''' opposite conditions, so exactly one of them sets the outcome. The row built afterwards reads
    ''' the Observation, Point and Temps that block set. The fields are cleared only after the row
    ''' is added and before the file is written.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Reveals the expected answer now that the question is closed; this text is also the
        ' plaintext of encrypted column 7.
        ReponseOk.Text = Tampon1Ok.Text

        ' Only when k is 0 are the answer and expected answer copied into EnonceFait and
        ' ReponseEnonce, which become columns 8 and 9 of the row.
        If k = 0 Then
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If

        ' The comparison is on the raw strings, so "12" and "12.0", or an answer with a trailing
        ' space, count as wrong.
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
            ' Enables moving to the next question; BtnReponse itself is disabled at the end of the
            ' handler.
            BtnOperation.Enabled = True

            NiveauFait.Enabled = True

            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the allowance minus the remaining count, both converted from text:
            ' an allowance of 60 with Chrono at 45 gives 15.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If


        ' A wrong answer takes observation and points from ListView4 row 1, but the allowance for
        ' the time still comes from row 0.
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


        ' Both branches build the same 15-column row. The columns are date, user, subject, lesson,
        ' level and question, then the encrypted answer and the encrypted expected answer. Then
        ' come EnonceFait, ReponseEnonce, observation, time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            Dim listeitem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            listeitem.SubItems.Add(NomUtilisateur.Text)
            listeitem.SubItems.Add(MatiereFait.Text)
            listeitem.SubItems.Add(LessonFait.Text)
            listeitem.SubItems.Add(NiveauFait.Text)
            listeitem.SubItems.Add(OperationFait.Text)

            '-----------------------------------------------------------------------------------------
            '----------------------- reponse à coder
            '-----------------------------------------------------------------------------------------
            Dim toEncrypt1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES takes an 8-byte key, so this string must encode to exactly 8 UTF-8 bytes or
            ' setting Key throws; the same bytes are set as the IV.
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim des As New DESCryptoServiceProvider()
            des.Key = key1
            des.IV = key1

            '--------------------- création d'un descrypteur pour coder la reponse
            Dim desencrypt1 As ICryptoTransform = des.CreateEncryptor()
            ' With the provider's default CBC mode and PKCS7 padding, output is rounded up to
            ' whole 8-byte blocks. A 5-byte answer gives 8 bytes, an 8-byte answer gives 16, and
            ' an empty answer still gives one block.
            Dim encryptByte1() As Byte = desencrypt1.TransformFinalBlock(toEncrypt1, 0, toEncrypt1.Length)

            '----------------------- codage de la reponse de l'utilisateur
            reponseCoder = Convert.ToBase64String(encryptByte1)

            '----------------------- mise de la reponse codée dans ligne
            listeitem.SubItems.Add(reponseCoder)

            '------------------------------------------------------------------------------------------
            '----------------------- reponseok à coder
            '------------------------------------------------------------------------------------------
            Dim toEncrypt2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' Encrypted with the same key and IV, so an answer equal to the expected one yields
            ' identical Base64 in columns 6 and 7.
            Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2

            '--------------------- création d'un descrypteur pour coder la reponse
            Dim desencrypt2 As ICryptoTransform = des2.CreateEncryptor()
            ' Base64 uses only letters, digits, +, / and =, so the encrypted columns never contain
            ' the | separator of the saved file.
            Dim encryptByte2() As Byte = desencrypt2.TransformFinalBlock(toEncrypt2, 0, toEncrypt2.Length)

            '----------------------- codage de la reponse attendue
            reponseOkCoder = Convert.ToBase64String(encryptByte2)

            '----------------------- mise de la reponse codée dans ligne
            listeitem.SubItems.Add(reponseOkCoder)

            '-----------------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------------------

            listeitem.SubItems.Add(EnonceFait.Text)
            listeitem.SubItems.Add(ReponseEnonce.Text)

            listeitem.SubItems.Add(Observation.Text)
            listeitem.SubItems.Add(Temps.Text)
            listeitem.SubItems.Add(Point.Text)
            listeitem.SubItems.Add(Reste.Text)
            listeitem.SubItems.Add(ResteOk.Text)


            listeitem = Nothing

        Else

            ' Same row layout and encryption as the branch above.
            Dim listeitem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            listeitem.SubItems.Add(NomUtilisateur.Text)
            listeitem.SubItems.Add(MatiereFait.Text)
            listeitem.SubItems.Add(LessonFait.Text)
            listeitem.SubItems.Add(NiveauFait.Text)
            listeitem.SubItems.Add(OperationFait.Text)

            '-----------------------------------------------------------------------------------------
            '----------------------- reponse à coder
            '-----------------------------------------------------------------------------------------
            Dim toEncrypt1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim des As New DESCryptoServiceProvider()
            des.Key = key1
            des.IV = key1

            '--------------------- création d'un descrypteur pour coder la reponse
            Dim desencrypt1 As ICryptoTransform = des.CreateEncryptor()
            Dim encryptByte1() As Byte = desencrypt1.TransformFinalBlock(toEncrypt1, 0, toEncrypt1.Length)

            '----------------------- codage de la reponse de l'utilisateur
            reponseCoder = Convert.ToBase64String(encryptByte1)

            '----------------------- mise de la reponse codée dans ligne
            listeitem.SubItems.Add(reponseCoder)

            '------------------------------------------------------------------------------------------
            '----------------------- reponseok à coder
            '------------------------------------------------------------------------------------------
            Dim toEncrypt2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim des2 As New DESCryptoServiceProvider()
            des2.Key = key2
            des2.IV = key2

            '--------------------- création d'un descrypteur pour coder la reponse
            Dim desencrypt2 As ICryptoTransform = des2.CreateEncryptor()
            Dim encryptByte2() As Byte = desencrypt2.TransformFinalBlock(toEncrypt2, 0, toEncrypt2.Length)

            '----------------------- codage de la reponse attendue
            reponseOkCoder = Convert.ToBase64String(encryptByte2)

            '----------------------- mise de la reponse codée dans ligne
            listeitem.SubItems.Add(reponseOkCoder)

            '-----------------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------------------

            listeitem.SubItems.Add(EnonceFait.Text)
            listeitem.SubItems.Add(ReponseEnonce.Text)

            listeitem.SubItems.Add(Observation.Text)
            listeitem.SubItems.Add(Temps.Text)
            listeitem.SubItems.Add(Point.Text)
            listeitem.SubItems.Add(Reste.Text)
            listeitem.SubItems.Add(ResteOk.Text)

            listeitem = Nothing

        End If


        ' Refreshes date and user for the next row before the form is cleared.
        DateDuJour.Text = Date.Now

        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged when it held text, which re-enables
        ' BtnReponse; the disable at the end must stay after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opens textfile1 for overwriting and writes every ListView1 row back, so after each
        ' submission the file holds the full log, earlier rows included.
        Dim objwriter3 As New StreamWriter(textfile1)

        For Each listarray As ListViewItem In ListView1.Items

            ' Writes the item text and SubItems 1 to 14 joined by |; a row with fewer than 15
            ' columns throws ArgumentOutOfRangeException here.
            objwriter3.WriteLine(listarray.Text & "|" _
                             & listarray.SubItems(1).Text & "|" _
                             & listarray.SubItems(2).Text & "|" _
                             & listarray.SubItems(3).Text & "|" _
                             & listarray.SubItems(4).Text & "|" _
                             & listarray.SubItems(5).Text & "|" _
                             & listarray.SubItems(6).Text & "|" _
                             & listarray.SubItems(7).Text & "|" _
                             & listarray.SubItems(8).Text & "|" _
                             & listarray.SubItems(9).Text & "|" _
                             & listarray.SubItems(10).Text & "|" _
                             & listarray.SubItems(11).Text & "|" _
                             & listarray.SubItems(12).Text & "|" _
                             & listarray.SubItems(13).Text & "|" _
                             & listarray.SubItems(14).Text)
        Next


        objwriter3.Close()
        ' Closes submission for this question so the same answer cannot be logged twice.
        BtnReponse.Enabled = False

    End Sub


    ''' <summary>
    ''' Starts the next question: restarts the countdown, draws a new ListView5 row as the load
    ''' handler does, and resets the outcome display.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()

        ' Resets the countdown so the new question gets the full allowance from ListView4 row 0.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' Always 0, as in the load handler, so the draw below always happens.
        Dim resultat As Integer = Int(1 * (Rnd() + 0))

        If resultat = 0 Then
            RemplacerImage(Figure, "" & ListView6.Items(0).SubItems(2).Text & "")

            AB = Int((70) * (Rnd() + 0)) + 10

            i = ListView5.Items.Count    'comptage du nombre de ligne de l'enonce
            ' Index from 0 to count - 1; nothing excludes the previous row, so the same question
            ' can come up twice in a row.
            i = Int(i * (Rnd() + 0))     'ici i pour numero du chiffre tampon de l'enonce tourné par le random
            C1QuestionDroiteSegment = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text

        End If

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        BtnOperation.Enabled = False
        ' Submission stays closed until the user edits an answer box, which fires
        ' Reponse_TextChanged.
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        Reponse.Text = ""
        ' Reste is emptied too, after its value was logged as column 13 of the previous row.
        Reste.Text = ""

    End Sub

End Class
