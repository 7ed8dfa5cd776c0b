Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Security.Cryptography

Partial Public Class C1DevoirHomonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads five pipe-separated files into ListView1 to ListView5, then starts the first question
    ''' in the same way as BtnOperation_Click. That means starting Timer1, picking a random row of
    ''' ListView5 and unlocking the answer box. The repeated Me.Text assignments all write the
    ''' assembly name.
    ''' </summary>
    Private Sub C1DevoirHomonym_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 receives the earlier records, so the later rewrite of textfile1 carries them
        ' along with each new row. ListView2 to ListView5 receive Matiere.txt, Lecon.txt,
        ' OptionResultat.txt and the homonym question file, in that order. The return values are
        ' ignored, so a file that fails to load leaves its list empty and the indexing further
        ' down throws.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirHomonym.txt")

        NiveauFait.Items.Add("Homonyms")
        ' The only level is Homonyms; it is added at index 0 and shown as the level text.
        NiveauFait.Text = NiveauFait.Items(0)

        ' Everything is hidden or locked first. The block further down then sets the visible state
        ' for an active question.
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
        ' The subject comes from row 2, column 0 of ListView2 and the lesson from row 2, column 2
        ' of ListView3, so each of these files needs at least three lines.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(2).Text
        ' Picks the item at whatever index i holds at this point; the random draw below replaces
        ' this choice.
        EnglishQuestionDevoirHomonym = ListView5.Items(i)

        Timer1.Start()
        ' Row 0, column 2 of ListView4 is both the countdown start and the total later used to
        ' compute time spent.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        ' Randomize seeds Rnd from the system timer, so each run draws differently.
        Randomize()
        ' Rnd returns a value in [0, 1), so valeur runs from 0 to 19 and Nombre2 from 1 to 100.
        ' Nombre1 is their product; for example, 7 times 3 gives 21.
        Dim valeur As Int32 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * valeur

        i = ListView5.Items.Count
        ' Int(Count * Rnd) yields an index from 0 to Count minus 1; for example, 50 rows and a
        ' draw of 0.37 give row 18. If ListView5 is empty, index 0 is invalid and the lookup
        ' throws.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirHomonym = ListView5.Items(i)

        ' Columns 0 and 1 of the question row form the displayed question. Column 3 is the
        ' expected answer, kept in Tampon1Ok for comparison, and columns 1 and 2 later prefix both
        ' statements.
        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text + EnglishQuestionDevoirHomonym.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Unlike the locked start-up state, the answer box stays open and the chrono visible until
        ' the question is answered or times out.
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
    ''' Reads a file line by line, splits each line on the pipe and appends it to ListView1 as one
    ''' item. The first field becomes the item text and the rest become sub-items, so "a|b|c" gives
    ''' text "a" with sub-items "b" and "c". Returns True on success. Any exception, such as the one
    ''' the StreamReader constructor throws for a missing file, is swallowed and the function
    ''' returns False, keeping whatever items were added so far.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitStr() As String
        Dim FileList As New ArrayList
        Dim bResult As Boolean = False
        Try

            Dim line As String = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is always overwritten, so only the pipe is ever used.
            sSeperator = "|"
            Dim srStreamReader As New StreamReader(sPath)

            ' The reader is opened before this check, so a missing file has already thrown and
            ' gone to the Catch.
            If System.IO.File.Exists(sPath) Then

                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True

                Do
                    line = srStreamReader.ReadLine()
                    ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                    ' still adds an item with empty text.
                    If Not line Is Nothing Then
                        SplitStr = line.Split(sSeperator)
                        Dim itm As New ListViewItem(SplitStr)
                        Me.ListView1.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                srStreamReader.Close()

            End If


            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but fills ListView2 and falls back to textfile2 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitStr() As String
        Dim FileList As New ArrayList
        Dim bResult As Boolean = False
        Try

            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim srStreamReader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True

                Do
                    line = srStreamReader.ReadLine()
                    If Not line Is Nothing Then
                        SplitStr = line.Split(sSeperator)
                        Dim itm As New ListViewItem(SplitStr)
                        Me.ListView2.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                srStreamReader.Close()

            End If


            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but fills ListView3 and falls back to textfile3 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitStr() As String
        Dim FileList As New ArrayList
        Dim bResult As Boolean = False
        Try

            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim srStreamReader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True

                Do
                    line = srStreamReader.ReadLine()
                    If Not line Is Nothing Then
                        SplitStr = line.Split(sSeperator)
                        Dim itm As New ListViewItem(SplitStr)
                        Me.ListView3.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                srStreamReader.Close()

            End If


            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but fills ListView4 and falls back to textfile4 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitStr() As String
        Dim FileList As New ArrayList
        Dim bResult As Boolean = False
        Try

            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim srStreamReader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True

                Do
                    line = srStreamReader.ReadLine()
                    If Not line Is Nothing Then
                        SplitStr = line.Split(sSeperator)
                        Dim itm As New ListViewItem(SplitStr)
                        Me.ListView4.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                srStreamReader.Close()

            End If


            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function


    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but fills ListView5 and falls back to textfile5 on an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitStr() As String
        Dim FileList As New ArrayList
        Dim bResult As Boolean = False
        Try

            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim srStreamReader As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True

                Do
                    line = srStreamReader.ReadLine()
                    If Not line Is Nothing Then
                        SplitStr = line.Split(sSeperator)
                        Dim itm As New ListViewItem(SplitStr)
                        Me.ListView5.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                srStreamReader.Close()

            End If


            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function


    ''' <summary>
    ''' Checks the typed answer against Tampon1Ok, shows success or failure, appends a record to
    ''' ListView1 and rewrites textfile1. Timer1 is stopped in both outcomes, so the time-out
    ''' handler cannot record the same question again.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon1Ok.Text
        ' Both statements are columns 1 and 2 of the current question, followed by the user's
        ' answer or by the expected one.
        EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + ReponseOk.Text

        ' Compares the whole strings, so extra spaces make the answer wrong. The two If blocks
        ' have opposite conditions and neither changes the compared texts, so exactly one runs.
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
            ' Row 0 of ListView4 supplies the observation and points for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Time spent is the limit minus what remains; for example, a limit of 30 with 18 left
            ' records 12.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If


        If Not Reponse.Text = Tampon1Ok.Text Then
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
            ' Row 1 of ListView4 supplies the observation and points for a wrong answer. Time
            ' spent is computed the same way as for a correct one.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches append a row of the same 15 columns; Items.Add places it after any
        ' existing rows.
        If ListView1.Items.Count = 0 Then

            Dim LI As ListViewItem
            ' The columns are: 0 date; 1 to 5 user, subject, lesson, level and question; 6 and 7
            ' the two ciphertexts; 8 to 14 the two statements, observation, time, points and the
            ' two remaining fields. The file writer reads indices 0 to 14.
            LI = ListView1.Items.Add(DateDuJour.Text)
            LI.SubItems.Add(NomUtilisateur.Text)
            LI.SubItems.Add(MatiereFait.Text)
            LI.SubItems.Add(LessonFait.Text)
            LI.SubItems.Add(NiveauFait.Text)
            LI.SubItems.Add(OperationFait.Text)


            ' The UTF-8 bytes of the answer are DES-encrypted with the 8-byte value serving as
            ' both key and IV, then Base64-encoded into reponseCoder. Base64 contains no pipe, so
            ' this column cannot break the file format.
            Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

            DES.Key = cle
            DES.IV = cle
            Dim chiffre As ICryptoTransform = DES.CreateEncryptor()
            ' The output is padded to whole 8-byte blocks: a 5-byte answer gives 8 bytes and 12
            ' Base64 characters, and an empty answer also gives 8 bytes.
            buffer = chiffre.TransformFinalBlock(buffer, 0, buffer.Length)

            ' stocker le résultat du chiffrage dans la variable "ReponseCoder" -- ReponseCoder est du type String -- 
            reponseCoder = Convert.ToBase64String(buffer)
            LI.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted the same way. buffer is reused to hold its
            ' ciphertext, while buffer1 keeps the plain bytes.
            Dim buffer1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()

            DES1.Key = cle1
            DES1.IV = cle1
            Dim chiffre1 As ICryptoTransform = DES1.CreateEncryptor()
            buffer = chiffre1.TransformFinalBlock(buffer1, 0, buffer1.Length)

            ' stocker le résultat du chiffrage dans la variable "ReponseOkCoder" -- ReponseOkCoder est du type String -- 
            reponseOkCoder = Convert.ToBase64String(buffer)
            LI.SubItems.Add(reponseOkCoder)
            LI.SubItems.Add(EnonceFait.Text)
            LI.SubItems.Add(ReponseEnonce.Text)
            LI.SubItems.Add(Observation.Text)
            LI.SubItems.Add(Temps.Text)
            LI.SubItems.Add(Point.Text)
            LI.SubItems.Add(Reste.Text)
            LI.SubItems.Add(ResteOk.Text)
            LI = Nothing

        Else

            ' Uses the same row layout and encryption as the empty-list case.
            Dim LI As ListViewItem
            LI = ListView1.Items.Add(DateDuJour.Text)
            LI.SubItems.Add(NomUtilisateur.Text)
            LI.SubItems.Add(MatiereFait.Text)
            LI.SubItems.Add(LessonFait.Text)
            LI.SubItems.Add(NiveauFait.Text)
            LI.SubItems.Add(OperationFait.Text)


            Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

            DES.Key = cle
            DES.IV = cle
            Dim chiffre As ICryptoTransform = DES.CreateEncryptor()
            buffer = chiffre.TransformFinalBlock(buffer, 0, buffer.Length)

            ' stocker le résultat du chiffrage dans la variable "ReponseCoder" -- ReponseCoder est du type String -- 
            reponseCoder = Convert.ToBase64String(buffer)
            LI.SubItems.Add(reponseCoder)

            Dim buffer1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()

            DES1.Key = cle1
            DES1.IV = cle1
            Dim chiffre1 As ICryptoTransform = DES1.CreateEncryptor()
            buffer = chiffre1.TransformFinalBlock(buffer1, 0, buffer1.Length)

            ' stocker le résultat du chiffrage dans la variable "ReponseOkCoder" -- ReponseOkCoder est du type String -- 
            reponseOkCoder = Convert.ToBase64String(buffer)
            LI.SubItems.Add(reponseOkCoder)
            LI.SubItems.Add(EnonceFait.Text)
            LI.SubItems.Add(ReponseEnonce.Text)
            LI.SubItems.Add(Observation.Text)
            LI.SubItems.Add(Temps.Text)
            LI.SubItems.Add(Point.Text)
            LI.SubItems.Add(Reste.Text)
            LI.SubItems.Add(ResteOk.Text)
            LI = Nothing
        End If


        ' The fields are cleared only after the row is built. A fresh date and the current login
        ' are taken for the next record.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged and re-enables BtnReponse when the box held
        ' text; the disable after saving undoes this.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        ' Opens textfile1 for overwrite, so after the loop the file mirrors the current rows of
        ' ListView1.
        Dim Monfichier As New System.IO.StreamWriter(textfile1)

        For Each Lig As System.Windows.Forms.ListViewItem In ListView1.Items
            ' Each row becomes one pipe-joined line of columns 0 to 14. A loaded row with fewer
            ' columns raises an out-of-range error here.
            Monfichier.WriteLine(Lig.Text + "|" + Lig.SubItems(1).Text + "|" + Lig.SubItems(2).Text + "|" + Lig.SubItems(3).Text + "|" + Lig.SubItems(4).Text + "|" + Lig.SubItems(5).Text + "|" + Lig.SubItems(6).Text + "|" + Lig.SubItems(7).Text + "|" + Lig.SubItems(8).Text + "|" + Lig.SubItems(9).Text + "|" + Lig.SubItems(10).Text + "|" + Lig.SubItems(11).Text + "|" + Lig.SubItems(12).Text + "|" + Lig.SubItems(13).Text + "|" + Lig.SubItems(14).Text)
        Next Lig

        Monfichier.Close()
        ' Submitting again requires a new edit of the answer box. BtnOperation, enabled above,
        ' starts the next question.
        BtnReponse.Enabled = False

    End Sub


    ''' <summary>
    ''' Starts a new question: it restarts the countdown from ListView4, draws a random row of
    ''' ListView5, stores that row's expected answer in Tampon1Ok and opens the answer box.
    ''' BtnOperation is enabled only once a question has been finished and saved, because the
    ''' question record and display fields are replaced here.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Chrono restarts from row 0, column 2 of ListView4.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim valeur As Int32 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * valeur

        i = ListView5.Items.Count
        ' Uses the same draw as at load, giving an index from 0 to Count minus 1.
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirHomonym = ListView5.Items(i)

        OperationFait.Text = EnglishQuestionDevoirHomonym.SubItems(0).Text + EnglishQuestionDevoirHomonym.SubItems(1).Text
        Tampon1Ok.Text = EnglishQuestionDevoirHomonym.SubItems(3).Text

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
    ''' Counts Chrono down on each tick. At zero it treats the question as failed, records it with
    ''' the failure row of ListView4 and rewrites textfile1, following the same steps as
    ''' BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is converted to a number and back, so "30" becomes "29". If the countdown
        ' starts at 0 or below, the zero test is skipped and the count keeps going negative.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' At time-out the expected answer is revealed, and both statements are built as in
            ' BtnReponse_Click.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirHomonym.SubItems(1).Text + EnglishQuestionDevoirHomonym.SubItems(2).Text + ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Nothing remains at this point, so time spent equals the full limit.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Uses the same 15-column row and encryption as BtnReponse_Click.
            If ListView1.Items.Count = 0 Then

                Dim LI As ListViewItem
                LI = ListView1.Items.Add(DateDuJour.Text)
                LI.SubItems.Add(NomUtilisateur.Text)
                LI.SubItems.Add(MatiereFait.Text)
                LI.SubItems.Add(LessonFait.Text)
                LI.SubItems.Add(NiveauFait.Text)
                LI.SubItems.Add(OperationFait.Text)


                Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES.Key = cle
                DES.IV = cle
                Dim chiffre As ICryptoTransform = DES.CreateEncryptor()
                buffer = chiffre.TransformFinalBlock(buffer, 0, buffer.Length)

                ' stocker le résultat du chiffrage dans la variable "ReponseCoder" -- ReponseCoder est du type String -- 
                reponseCoder = Convert.ToBase64String(buffer)
                LI.SubItems.Add(reponseCoder)

                Dim buffer1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES1.Key = cle1
                DES1.IV = cle1
                Dim chiffre1 As ICryptoTransform = DES1.CreateEncryptor()
                buffer = chiffre1.TransformFinalBlock(buffer1, 0, buffer1.Length)

                ' stocker le résultat du chiffrage dans la variable "ReponseOkCoder" -- ReponseOkCoder est du type String -- 
                reponseOkCoder = Convert.ToBase64String(buffer)
                LI.SubItems.Add(reponseOkCoder)
                LI.SubItems.Add(EnonceFait.Text)
                LI.SubItems.Add(ReponseEnonce.Text)
                LI.SubItems.Add(Observation.Text)
                LI.SubItems.Add(Temps.Text)
                LI.SubItems.Add(Point.Text)
                LI.SubItems.Add(Reste.Text)
                LI.SubItems.Add(ResteOk.Text)
                LI = Nothing

            Else

                Dim LI As ListViewItem
                LI = ListView1.Items.Add(DateDuJour.Text)
                LI.SubItems.Add(NomUtilisateur.Text)
                LI.SubItems.Add(MatiereFait.Text)
                LI.SubItems.Add(LessonFait.Text)
                LI.SubItems.Add(NiveauFait.Text)
                LI.SubItems.Add(OperationFait.Text)


                Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES.Key = cle
                DES.IV = cle
                Dim chiffre As ICryptoTransform = DES.CreateEncryptor()
                buffer = chiffre.TransformFinalBlock(buffer, 0, buffer.Length)

                ' stocker le résultat du chiffrage dans la variable "ReponseCoder" -- ReponseCoder est du type String -- 
                reponseCoder = Convert.ToBase64String(buffer)
                LI.SubItems.Add(reponseCoder)

                Dim buffer1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES1.Key = cle1
                DES1.IV = cle1
                Dim chiffre1 As ICryptoTransform = DES1.CreateEncryptor()
                buffer = chiffre1.TransformFinalBlock(buffer1, 0, buffer1.Length)

                ' stocker le résultat du chiffrage dans la variable "ReponseOkCoder" -- ReponseOkCoder est du type String -- 
                reponseOkCoder = Convert.ToBase64String(buffer)
                LI.SubItems.Add(reponseOkCoder)
                LI.SubItems.Add(EnonceFait.Text)
                LI.SubItems.Add(ReponseEnonce.Text)
                LI.SubItems.Add(Observation.Text)
                LI.SubItems.Add(Temps.Text)
                LI.SubItems.Add(Point.Text)
                LI.SubItems.Add(Reste.Text)
                LI.SubItems.Add(ResteOk.Text)
                LI = Nothing
            End If
            ' The reset for the next question follows the same order as after an answer, including
            ' disabling BtnReponse again after Reponse is cleared.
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
            ' Overwrites textfile1 with all rows of ListView1, one pipe-joined line per row.
            Dim Monfichier As New System.IO.StreamWriter(textfile1)

            For Each Lig As System.Windows.Forms.ListViewItem In ListView1.Items
                Monfichier.WriteLine(Lig.Text + "|" + Lig.SubItems(1).Text + "|" + Lig.SubItems(2).Text + "|" + Lig.SubItems(3).Text + "|" + Lig.SubItems(4).Text + "|" + Lig.SubItems(5).Text + "|" + Lig.SubItems(6).Text + "|" + Lig.SubItems(7).Text + "|" + Lig.SubItems(8).Text + "|" + Lig.SubItems(9).Text + "|" + Lig.SubItems(10).Text + "|" + Lig.SubItems(11).Text + "|" + Lig.SubItems(12).Text + "|" + Lig.SubItems(13).Text + "|" + Lig.SubItems(14).Text)
            Next Lig

            Monfichier.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables submission, including clearing it in code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
