Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirAccord
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It fills ListView1 to ListView5 from five pipe-separated
    ''' files, then starts the first question at once: it picks a random row from ListView5, starts
    ''' the Timer1 countdown and enables the answer box. The tail of this method repeats what
    ''' BtnOperation_Click does for each later question.
    ''' </summary>
    Private Sub PrimaryDevoirAccord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 holds the saved result rows. BtnReponse_Click and Timer1_Tick append one row
        ' per answer and write the whole list out to textfile1, so any rows read here are written
        ' back together with the new ones.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView2 must have at least two rows, because row 1, column 0 becomes the subject label
        ' further down.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 row 0 supplies the observation, points and countdown start used for a correct
        ' answer; row 1 supplies the observation and points used for a wrong or timed-out answer.
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Each ListView5 row is one question and needs at least five columns: columns 0, 1, 2 and
        ' 4 make up the displayed text, and column 3 is the expected answer.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")

        'Remplacer le texte
        NiveauFait.Items.Add("Les accords")
        ' Only one item is ever added, so index 0 is always "Les accords".
        NiveauFait.Text = NiveauFait.Items.Item(0)

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        ' masquer is shown during setup and hidden again further down, once a question is on
        ' screen.
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        'affichage de la date système
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' Fixed indexes: ListView3 needs at least twelve rows with two columns. A shorter file
        ' raises an exception inside Load.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(11).SubItems(1).Text

        'Aléatoire pour faite le choix des questions dans le listview5 
        QuestionAccord = ListView5.Items(i)
        'Opération Aléatoire

        Timer1.Start()
        ' The countdown starts from column 2 of ListView4 row 0, and Timer1_Tick subtracts 1 from
        ' it on each tick.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' Int(20 * Rnd()) gives 0 to 19, and Nombre2 gets 1 to 100. For example, Rnd 0.37 gives a
        ' = 7; Rnd 0.5 gives Nombre2 = 51 and Nombre1 = 357.
        Dim a As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * a

        ' i becomes a random index from 0 to Count - 1. For example, with 10 questions and Rnd
        ' 0.95, i = Int(9.5) = 9. An empty ListView5 makes the Items(i) call below throw.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionAccord = ListView5.Items(i)
        ' Column 3 is left out of the displayed question. It is kept hidden in Tampon1Ok as the
        ' answer to compare against.
        OperationFait.Text = QuestionAccord.SubItems(0).Text + QuestionAccord.SubItems(1).Text + QuestionAccord.SubItems(2).Text + QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text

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

        ' Reponse is normally empty here, so TextChanged does not fire and BtnReponse stays
        ' disabled until the user types.
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the file line by line, and each line becomes one ListView1 row whose columns are the
    ''' "|"-separated fields. It returns True only if no exception occurred. Unlike the other four
    ''' loaders, failures are swallowed without a message. Load ignores the return value.
    ''' </summary>
    Private Function Fill_TreeView( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|") As Boolean

        Dim items() As String
        Dim col As New ArrayList
        Dim succeeded As Boolean = False
        Dim objItem As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String = ""

        Try
            ' The textfile1 fallback is used only when an empty path is passed. Load always passes
            ' a full path.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every call splits on "|". Passing a String
            ' to Split converts it to its first Char.
            sSeperator = "|"
            ' If the file is missing or cannot be opened, the constructor throws, so control jumps
            ' to Catch and the function returns False.
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                'Pour lire un fichier texte
                Do
                    ' ReadLine returns Nothing at end of file, which ends the loop. A blank line
                    ' still adds a row with one empty column.
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        items = sLine.Split(sSeperator)
                        objItem = New ListViewItem(items)
                        'Ajouter le contenu du fichier texte à la liste
                        ListView1.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            ' Reached only when no step above threw.
            succeeded = True
        Catch ex As Exception
        End Try

        Return succeeded

    End Function

    ''' <summary>
    ''' Same loading logic as Fill_TreeView, but for ListView2, with the textfile2 fallback. On
    ''' failure it shows the path and the exception message before returning False.
    ''' </summary>
    Private Function Fill_TreeView2( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|") As Boolean

        Dim items() As String
        Dim col As New ArrayList
        Dim succeeded As Boolean = False
        Dim objItem As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String = ""

        Try
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        items = sLine.Split(sSeperator)
                        objItem = New ListViewItem(items)
                        ListView2.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            succeeded = True
        Catch ex As Exception
            ' The message shows the path actually used, including the fallback when one was
            ' substituted.
            MessageBox.Show(sPath & " : " & ex.Message)
        End Try

        Return succeeded

    End Function
    ''' <summary>
    ''' Same loading logic for ListView3, with the textfile3 fallback. Failures are shown in a
    ''' message box and return False.
    ''' </summary>
    Private Function Fill_TreeView3( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|") As Boolean

        Dim items() As String
        Dim col As New ArrayList
        Dim succeeded As Boolean = False
        Dim objItem As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String = ""

        Try
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        items = sLine.Split(sSeperator)
                        objItem = New ListViewItem(items)
                        ListView3.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            succeeded = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)
        End Try

        Return succeeded

    End Function
    ''' <summary>
    ''' Same loading logic for ListView4, with the textfile4 fallback. This file drives scoring and
    ''' the countdown, so its first two rows must exist.
    ''' </summary>
    Private Function Fill_TreeView4( _
     Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
     Optional ByVal sSeperator As String = "|") As Boolean

        Dim items() As String
        Dim col As New ArrayList
        Dim succeeded As Boolean = False
        Dim objItem As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String = ""

        Try
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        items = sLine.Split(sSeperator)
                        objItem = New ListViewItem(items)
                        ListView4.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            succeeded = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)
        End Try
        Return succeeded
    End Function
    ''' <summary>
    ''' Same loading logic for ListView5, the question bank, with the textfile5 fallback.
    ''' </summary>
    Private Function Fill_TreeView5( _
   Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean

        Dim items() As String
        Dim col As New ArrayList
        Dim succeeded As Boolean = False
        Dim objItem As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String = ""

        Try
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        items = sLine.Split(sSeperator)
                        objItem = New ListViewItem(items)
                        ListView5.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            succeeded = True
        Catch ex As Exception
            MessageBox.Show(sPath & " : " & ex.Message)
        End Try

        Return succeeded

    End Function

    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok, fills observation, points and time from
    ''' ListView4, appends a result row to ListView1 and rewrites textfile1 with all rows.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Both sentences are column 1 + an answer + column 4 of the chosen question. EnonceFait
        ' uses the user's answer and ReponseEnonce uses the expected one, so the two can be shown
        ' side by side.
        EnonceFait.Text = QuestionAccord.SubItems(1).Text + Reponse.Text + QuestionAccord.SubItems(4).Text
        ReponseEnonce.Text = QuestionAccord.SubItems(1).Text + ReponseOk.Text + QuestionAccord.SubItems(4).Text

        ' The comparison is plain string equality, so a difference in spacing or accents counts as
        ' wrong. This block and the next have opposite conditions, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' The timer is stopped before Temps is computed so Chrono cannot change in between.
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
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' The strings are converted to numbers implicitly. For example, a start of 30 with
            ' Chrono at 18 gives Temps = 12, the time taken.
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
            ' Row 1 of ListView4 holds the failure observation and points.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The elapsed time is computed the same way as for a correct answer.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        '''''ENREGISTRER LE REPONSES'''''
        If ListView1.Items.Count = 0 Then
            ' Builds the 15-column row in this order: date, user, subject, lesson, level,
            ' question, encoded answer, encoded expected answer, user sentence, expected sentence,
            ' observation, time, points, Reste, ResteOk.
            Dim item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            'Effectuer le codage de la réponse CODER LES REPONSES'''''''
            Dim R As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' The same key bytes are used as both DES key and IV, and DES needs 8 bytes for each.
            ' With a fixed key and IV, equal texts always produce equal Base64 output.
            Dim K As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim D As New DESCryptoServiceProvider()
            D.Key = K
            D.IV = K
            Dim EntrerTransforme As ICryptoTransform = D.CreateEncryptor()
            Dim S As Byte() = EntrerTransforme.TransformFinalBlock(R, 0, R.Length)
            ' Base64 output never contains "|", so this column cannot add extra fields when the
            ' file is split on "|" again.
            reponseCoder = Convert.ToBase64String(S)
            item.SubItems.Add(reponseCoder)

            'Effectuer le codage de la réponse Ok
            Dim p As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encoded with the same key and IV as the user's answer.
            Dim L As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim D1 As New DESCryptoServiceProvider()
            D1.Key = L
            D1.IV = L
            Dim SortirTransFormerEntrer As ICryptoTransform = D1.CreateEncryptor()
            Dim T As Byte() = SortirTransFormerEntrer.TransformFinalBlock(p, 0, p.Length)
            reponseOkCoder = Convert.ToBase64String(T)
            item.SubItems.Add(reponseOkCoder)

            ' Plain-text columns follow the two encoded ones, in the order that the writer loop
            ' below expects.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)

            item = Nothing
        Else
            '''''ENREGISTRER LE REPONSES'''''
            Dim item = ListView1.Items.Add(DateDuJour.Text)
            ' This branch builds exactly the same row as the one above, so the column order and
            ' count are identical in both cases.
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            'Effectuer le codage de la réponse CODER LES REPONSES'''''''
            Dim R As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' Same key-and-IV setup as in the first branch.
            Dim K As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim D As New DESCryptoServiceProvider()
            D.Key = K
            D.IV = K
            Dim EntrerTransforme As ICryptoTransform = D.CreateEncryptor()
            Dim S As Byte() = EntrerTransforme.TransformFinalBlock(R, 0, R.Length)
            reponseCoder = Convert.ToBase64String(S)
            item.SubItems.Add(reponseCoder)

            'Effectuer le codage de la réponse Ok
            Dim p As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' Same key-and-IV setup for the expected answer.
            Dim L As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim D1 As New DESCryptoServiceProvider()
            D1.Key = L
            D1.IV = L
            Dim SortirTransFormerEntrer As ICryptoTransform = D1.CreateEncryptor()
            Dim T As Byte() = SortirTransFormerEntrer.TransformFinalBlock(p, 0, p.Length)
            reponseOkCoder = Convert.ToBase64String(T)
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
        ''''''ED ENREGISTREMMENT''''

        'affichage de la date système
        DateDuJour.Text = System.DateTime.Now
        ' Clearing Reponse raises TextChanged, which re-enables BtnReponse. That is why BtnReponse
        ' is disabled only at the very end.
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

        '''''CODAGE'''''
        Dim sw As New StreamWriter(textfile1)
        ' textfile1 is overwritten from scratch with every row currently in ListView1, so rows
        ' loaded at startup are written back with the new one. Each row must have 15 columns, or
        ' SubItems(14) throws.
        For Each item As ListViewItem In ListView1.Items
            ' Only column 8, the user's sentence, has "|" replaced with a space. A "|" in any
            ' other plain-text column would shift the fields when Fill_TreeView reads the file
            ' back.
            sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & _
                         item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & _
                         item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & _
                         item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & _
                         item.SubItems(8).Text.Replace("|", " ") & "|" & item.SubItems(9).Text & "|" & _
                         item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & _
                         item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & _
                         item.SubItems(14).Text)
        Next
        sw.Close()

        ' Must stay after the field reset above, because clearing Reponse re-enabled this button.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next question with the same steps as the end of Load: it restarts the countdown,
    ''' draws new numbers and a random ListView5 row, and re-enables the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown starts again from the full time in ListView4 row 0.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' Same ranges as in Load: a is 0 to 19, Nombre2 is 1 to 100, and Nombre1 is Nombre2 times
        ' a.
        Dim a As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * a

        i = ListView5.Items.Count
        ' This gives a random index from 0 to Count - 1, and a question can be drawn again.
        i = Int(i * (Rnd() + 0))
        QuestionAccord = ListView5.Items(i)
        OperationFait.Text = QuestionAccord.SubItems(0).Text + QuestionAccord.SubItems(1).Text + QuestionAccord.SubItems(2).Text + QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        ' BtnReponse stays off until the user types. Clearing Reponse below re-enables it only if
        ' Reponse still held text.
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden on the next line.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    ''' <summary>
    ''' Each tick lowers Chrono by 1 through implicit string-to-number conversion. When it reaches
    ''' 0, the question is recorded as a failure, with whatever the user had typed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer is revealed and both sentences are built, exactly as in
            ' BtnReponse_Click.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionAccord.SubItems(1).Text + Reponse.Text + QuestionAccord.SubItems(4).Text
            ReponseEnonce.Text = QuestionAccord.SubItems(1).Text + ReponseOk.Text + QuestionAccord.SubItems(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout always takes the failure row of ListView4, even if the typed text happens
            ' to match.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full starting time, for example 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            '''''ENREGISTRER LE REPONSES'''''
            If ListView1.Items.Count = 0 Then
                ' This appends the same 15-column row as BtnReponse_Click, so timed-out and
                ' answered questions share one file layout.
                Dim item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                'Effectuer le codage de la réponse CODER LES REPONSES'''''''
                Dim R As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The key and IV come from the same bytes as in BtnReponse_Click, so equal answers
                ' encode identically in either path.
                Dim K As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim D As New DESCryptoServiceProvider()
                D.Key = K
                D.IV = K
                Dim EntrerTransforme As ICryptoTransform = D.CreateEncryptor()
                Dim S As Byte() = EntrerTransforme.TransformFinalBlock(R, 0, R.Length)
                reponseCoder = Convert.ToBase64String(S)
                item.SubItems.Add(reponseCoder)

                'Effectuer le codage de la réponse Ok
                Dim p As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim L As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim D1 As New DESCryptoServiceProvider()
                D1.Key = L
                D1.IV = L
                Dim SortirTransFormerEntrer As ICryptoTransform = D1.CreateEncryptor()
                Dim T As Byte() = SortirTransFormerEntrer.TransformFinalBlock(p, 0, p.Length)
                reponseOkCoder = Convert.ToBase64String(T)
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
                '''''ENREGISTRER LE REPONSES'''''
                Dim item = ListView1.Items.Add(DateDuJour.Text)
                ' This branch builds the same row as the branch above.
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                'Effectuer le codage de la réponse CODER LES REPONSES'''''''
                Dim R As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' Same key-and-IV setup as in the first branch.
                Dim K As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim D As New DESCryptoServiceProvider()
                D.Key = K
                D.IV = K
                Dim EntrerTransforme As ICryptoTransform = D.CreateEncryptor()
                Dim S As Byte() = EntrerTransforme.TransformFinalBlock(R, 0, R.Length)
                reponseCoder = Convert.ToBase64String(S)
                item.SubItems.Add(reponseCoder)

                'Effectuer le codage de la réponse Ok
                Dim p As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' Same key-and-IV setup for the expected answer.
                Dim L As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim D1 As New DESCryptoServiceProvider()
                D1.Key = L
                D1.IV = L
                Dim SortirTransFormerEntrer As ICryptoTransform = D1.CreateEncryptor()
                Dim T As Byte() = SortirTransFormerEntrer.TransformFinalBlock(p, 0, p.Length)
                reponseOkCoder = Convert.ToBase64String(T)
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
            ''''''ED ENREGISTREMMENT''''

            'affichage de la date système
            DateDuJour.Text = System.DateTime.Now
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

            '''''CODAGE'''''

            Dim sw As New StreamWriter(textfile1)
            ' textfile1 is rewritten with all rows, with the same column order and the same "|"
            ' replacement in column 8 as in BtnReponse_Click.
            For Each item As ListViewItem In ListView1.Items
                sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & _
                             item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & _
                             item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & _
                             item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & _
                             item.SubItems(8).Text.Replace("|", " ") & "|" & item.SubItems(9).Text & "|" & _
                             item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & _
                             item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & _
                             item.SubItems(14).Text)
            Next
            sw.Close()

            ' This must come after the reset above. BtnOperation is enabled so the user can ask
            ' for the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to the text, including clearing it in code, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
