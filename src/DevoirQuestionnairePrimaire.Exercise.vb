Imports System.IO

Partial Public Class DevoirQuestionnairePrimaire
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim item2 As ListViewItem
    ''' <summary>
    ''' These hold the latest Base64 ciphertexts of the typed and expected answers. They are
    ''' overwritten each time a history row is built.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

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
    ''' <summary>
    ''' This is the history of answered questions. After each answer all its rows are written back
    ''' to textfile1, and each row needs 15 columns.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' This is the scoring table. Row 0 gives the observation, points and time allowance (columns 0
    ''' to 2) for a correct answer. Row 1 gives the observation and points for a wrong one. Column 2
    ''' of row 0 also seeds the countdown.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are the questions of the chosen level, rebuilt on each level change. Column 0 is the
    ''' question, column 1 the expected answer, and columns 2 to 4 are the values passed to
    ''' AfficherImage for Image1, Image2 and Image3.
    ''' </summary>
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents Image3 As System.Windows.Forms.PictureBox
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox


    ''' <summary>
    ''' Loads the six pipe-separated files into ListView1 to ListView6, fills the level list, then
    ''' sets the controls to their starting state, in which the user must pick a level before any
    ''' question appears.
    ''' </summary>
    Private Sub DevoirQuestionnairePrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each load is a separate call, so a failed one leaves only its own list empty. The
        ' Boolean results are not checked.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Files 5 and 6 are the same path, so ListView5 and ListView6 start with the same rows;
        ' ListView6 is later cleared and refilled by level.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt", "|")

        Dim txt As String
        Dim part() As String
        ' Each entry of MatiereQuestionnaire adds its first '|' field as a level choice, and
        ' duplicate entries appear twice.
        For Each txt In MatiereQuestionnaire
            part = Split(txt, "|")
            ' This needs a row at index y in ListView2. If ListView2 is empty, this throws
            ' ArgumentOutOfRangeException and stops the rest of the load.
            item2 = ListView2.Items(y)
            NiveauFait.Items.Add(part(0))

        Next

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

        ' This block runs after the previous one and wins where they differ: masquer ends hidden,
        ' Reponse enabled and Chrono visible, while both buttons stay disabled.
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
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub
    ''' <summary>
    ''' Reads a '|'-separated text file into ListView1, one row per line, with the first field as
    ''' the item text and the rest as subitems. Returns True once the whole file has been read.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            ' An empty path falls back to textfile1. The separator argument is overwritten with
            ' '|' on the next line, so callers cannot change it.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is opened before the Exists test, so a missing file throws here instead
            ' of being skipped. The exception is swallowed and the function returns False with
            ' ListView1 unchanged.
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do

                    ' ReadLine returns Nothing at end of file, which ends the loop. A blank line
                    ' yields one empty field and still adds a row.
                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView1.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Uses the same reading logic as Fill_TreeView, for ListView2, falling back to textfile2. Here
    ''' a failure is shown in a message box before returning False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView2 = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do

                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView2.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same reader, for ListView3, falling back to textfile3 and reporting errors in a
    ''' message box.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView3 = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do

                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView3.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same reader, for ListView4, falling back to textfile4. The scoring rows it loads
    ''' are read by index 0 and 1 elsewhere, so the file needs at least two lines.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView4 = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do

                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView4.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same reader, for ListView5, falling back to textfile5 and reporting errors in a
    ''' message box.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView5 = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do

                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView5.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same reader, for ListView6, falling back to textfile6. Its rows are replaced as
    ''' soon as a level is chosen.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arLigne As New ArrayList
        Fill_TreeView6 = False
        Dim item As ListViewItem
        Dim sr As IO.StreamReader
        Dim sLigne As String
        Dim Taille As Integer
        Dim arSplit() As String
        Try

            sLigne = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do

                    sLigne = sr.ReadLine()
                    If Not sLigne Is Nothing Then
                        arSplit = sLigne.Split(sSeperator)
                        item = New ListViewItem(arSplit)
                        ListView6.Items.Add(item)
                    End If
                Loop Until sLigne Is Nothing
                sr.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds ListView6 from the Questionnaire1 lines that match the chosen level, starts the
    ''' countdown and shows a random question from that list. NiveauFait stays locked until the
    ''' question is finished.
    ''' </summary>
    Private Sub NiveauFait_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        NiveauFait.Enabled = False
        BtnReponse.Enabled = False
        BtnOperation.Enabled = False
        Reponse.Enabled = True
        ' ListView6 is cleared first so rows from a previous level do not remain. If no line
        ' matches, ListView6 stays empty and neither a question nor the countdown starts.
        ListView6.Items.Clear()
        ' Lines with fewer than 8 fields are skipped, which keeps part(7) in range. The match is a
        ' case-insensitive substring test on field 5, so a level text contained in a longer field
        ' value also matches.
        For Each txt As String In Questionnaire1
            Dim part As String() = Split(txt, "|")
            If part.Length >= 8 AndAlso part(5).ToLower.Contains(NiveauFait.Text.ToLower) Then


                Questionnaire = New ListViewItem
                Questionnaire.Text = part(0)
                Questionnaire.SubItems.Add(part(1))
                Questionnaire.SubItems.Add(part(2))
                Questionnaire.SubItems.Add(part(3))
                Questionnaire.SubItems.Add(part(4))
                Questionnaire.SubItems.Add(part(5))
                Questionnaire.SubItems.Add(part(6))
                Questionnaire.SubItems.Add(part(7))

                ListView6.Items.Add(Questionnaire)
                MatiereFait.Text = NiveauFait.Text
                LessonFait.Text = NiveauFait.Text
                ' The timer start, countdown reset and random pick run once per matching line, so
                ' the pick is redone as the list grows. Only the last pick, made over the full
                ' list, stays on screen; with 3 matches the picks draw from 1, 2, then 3 rows.
                Timer1.Start()
                Chrono.Text = ListView4.Items(0).SubItems(2).Text

                Randomize()
                z = Me.ListView6.Items.Count
                ' Rnd returns a value in [0, 1), so Int(z * Rnd) lies in 0..z-1. With z = 4 and
                ' Rnd = 0.7, Int(2.8) = 2, the third row.
                z = CInt(Int(z * (Rnd() + 0)))
                Questionnaire = ListView6.Items.Item(z)
                ' The question text goes to OperationFait and the expected answer to Tampon1Ok,
                ' which BtnReponse_Click compares against.
                OperationFait.Text = Questionnaire.SubItems(0).Text
                Tampon1Ok.Text = Questionnaire.SubItems(1).Text
                AfficherImage(Image1, Questionnaire.SubItems(2).Text)
                AfficherImage(Image2, Questionnaire.SubItems(3).Text)
                AfficherImage(Image3, Questionnaire.SubItems(4).Text)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Scores the typed answer against Tampon1Ok, stops the countdown, records one history row in
    ''' ListView1 and saves the list to textfile1. It then clears the question fields for the next
    ''' BtnOperation click.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' These are copied before the comparison so that the history row holds the typed and
        ' expected answers in plain text.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' The two Ifs test opposite conditions on the same strings, so exactly one of them runs.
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
            ' For a correct answer, row 0 of ListView4 gives the observation and points.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the allowance minus what remains: an allowance of 30 with Chrono at
            ' 18 gives Temps 12.
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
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
            ' For a wrong answer, row 1 gives the observation and points. Time is computed the
            ' same way, from row 0's allowance.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
        End If

        ' Both branches append the same 15-column row: date, user, subject, lesson, level,
        ' question, encoded typed answer, encoded expected answer, typed answer, expected answer,
        ' observation, time, points, Reste, ResteOk.
        If ListView1.Items.Count = 0 Then


            With Me.ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                'cryptage reponse
                Dim byReponse() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim byKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' The encryption uses DES with the same 8 bytes as key and IV, the default CBC
                ' mode and PKCS7 padding. A 2-byte answer becomes one 8-byte block, or 12 Base64
                ' characters, and Base64 never contains '|', so the saved line keeps its columns.
                Dim tdesp As New System.Security.Cryptography.DESCryptoServiceProvider
                tdesp.Key = byKey
                tdesp.IV = byKey
                Dim idesp As System.Security.Cryptography.ICryptoTransform = tdesp.CreateEncryptor
                Dim byxp() As Byte = idesp.TransformFinalBlock(byReponse, 0, byReponse.Length)
                reponseCoder = (Convert.ToBase64String(byxp))
                .SubItems.Add(reponseCoder)

                'cryptage Reponseok
                Dim byReponseOk() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim byKey1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesp1 As New System.Security.Cryptography.DESCryptoServiceProvider
                tdesp1.Key = byKey1
                tdesp1.IV = byKey1
                Dim idesp1 As System.Security.Cryptography.ICryptoTransform = tdesp1.CreateEncryptor
                Dim byxp1() As Byte = idesp1.TransformFinalBlock(byReponseOk, 0, byReponseOk.Length)
                reponseOkCoder = (Convert.ToBase64String(byxp1))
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

            With Me.ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                'cryptage reponse
                Dim byReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim byKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesp As New System.Security.Cryptography.DESCryptoServiceProvider
                tdesp.Key = byKey
                tdesp.IV = byKey
                Dim idesp As System.Security.Cryptography.ICryptoTransform = tdesp.CreateEncryptor
                Dim byxp() As Byte = idesp.TransformFinalBlock(byReponse, 0, byReponse.Length)
                reponseCoder = (Convert.ToBase64String(byxp))
                .SubItems.Add(reponseCoder)

                'cryptage Reponseok
                Dim byReponseOk() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim byKey1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tdesp1 As New System.Security.Cryptography.DESCryptoServiceProvider
                tdesp1.Key = byKey1
                tdesp1.IV = byKey1
                Dim idesp1 As System.Security.Cryptography.ICryptoTransform = tdesp1.CreateEncryptor
                Dim byxp1() As Byte = idesp1.TransformFinalBlock(byReponseOk, 0, byReponseOk.Length)
                reponseOkCoder = (Convert.ToBase64String(byxp1))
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
        ' Clearing the fields after the row is added keeps the next row from inheriting this
        ' question's values, and the date is refreshed for that row.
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
        ' Opening the writer truncates textfile1, and the loop writes every row of ListView1 back.
        ' A row with fewer than 15 columns, such as a short line loaded at startup, makes
        ' SubItems(14) throw.
        Dim w1 As New IO.StreamWriter(textfile1)
        ' This local shadows the field item2 for the duration of the loop.
        Dim item2 As ListViewItem
        For Each item2 In Me.ListView1.Items
            w1.WriteLine(item2.Text & "|" & item2.SubItems(1).Text & "|" & item2.SubItems(2).Text & "|" & item2.SubItems(3).Text & "|" & item2.SubItems(4).Text & "|" & item2.SubItems(5).Text & "|" & item2.SubItems(6).Text & "|" & item2.SubItems(7).Text & "|" & item2.SubItems(8).Text & "|" & item2.SubItems(9).Text & "|" & item2.SubItems(10).Text & "|" & item2.SubItems(11).Text & "|" & item2.SubItems(12).Text & "|" & item2.SubItems(13).Text & "|" & item2.SubItems(14).Text)
        Next
        w1.Close()

        ' Only BtnOperation, enabled in either branch above, remains available, so the next step
        ' is a new question.
        BtnReponse.Enabled = False
    End Sub


    ''' <summary>
    ''' Starts a new question from the existing ListView6 list without refiltering, resets the
    ''' countdown from ListView4 and returns the controls to their answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        Dim A As Integer
        ' A lies in 0..19 and Nombre2 in 1..100, so Nombre1 = Nombre2 * A is a multiple of Nombre2
        ' up to 1900. With A = 7 and Nombre2 = 12, Nombre1 is 84.
        A = CInt(Int(20 * (Rnd() + 0)))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


        Nombre1.Text = CDbl(Nombre2.Text) * A

        ' ListView6 must hold at least one row. With none, i is 0 and Items.Item(0) throws
        ' ArgumentOutOfRangeException.
        i = Me.ListView6.Items.Count
        i = CInt(Int(i * (Rnd() + 0)))
        Questionnaire = ListView6.Items.Item(i)
        OperationFait.Text = Questionnaire.SubItems(0).Text


        Tampon1Ok.Text = Questionnaire.SubItems(1).Text
        AfficherImage(Image1, Questionnaire.SubItems(2).Text)
        AfficherImage(Image2, Questionnaire.SubItems(3).Text)
        AfficherImage(Image3, Questionnaire.SubItems(4).Text)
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
        ' NiveauFait stays locked while a question is open, and answering re-enables it.
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ' The previous answers are cleared so that the next comparison and the next history row
        ' start empty.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""


    End Sub


End Class
