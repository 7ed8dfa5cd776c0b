Partial Public Class PrimaireDevoirAccords
    Inherits System.Windows.Forms.Form

    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 to ListView6 hold, in order, the subjects, lessons, result options, questions and
    ''' connection files read in the Load handler, with one row per line split on |.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' This is the row index of the current question in ListView5; it briefly holds the row count
    ''' before the random draw replaces it.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Loads every list, fills the header fields of the log row, then draws the first question and
    ''' starts the countdown, so the pupil can answer as soon as the form shows.
    ''' </summary>
    Private Sub PrimaireDevoirAccords_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        ' ListView1 receives the existing log, so new attempts are added after it and the whole
        ' log is rewritten on each answer.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt") 'on lance la fonction de remplissage en passant le chemin du fichier source que l'on va exposer
        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")
        Me.Text = My.Application.Info.AssemblyName 'donne le nom du projet 

        Fill_TreeView6(chemin & "\SYVEBEX\Connexion.txt")

        NiveauFait.Items.Add("Les accords")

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
        ' These lines need at least two lines in the subjects file and twelve in the lessons file,
        ' the latter with two fields. Because a failed load leaves a list empty, an absent file
        ' surfaces as an exception here rather than in Fill_TreeView.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(11).SubItems(1).Text


        ' This uses i at its starting value 0, so the question file needs at least one row; the
        ' random pick below replaces it.
        QuestionAccord = ListView5.Items(i)

        Timer1.Start()
        ' The countdown starts from field 2 of the first result-option row, the same value later
        ' used to work out the time taken.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' position runs from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is a multiple of
        ' Nombre2: position 7 and Nombre2 12 give 84.
        Dim position As Integer = Int(20 * (Rnd() + 0)) 'Renvoit un nombre Aléatoire

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * position

        i = ListView5.Items.Count 'Prend le total de la collection quel que soit le niveau
        ' Rnd is below 1, so the index runs from 0 to count minus 1: with 40 questions and Rnd 0.5
        ' it is 20.
        i = Int(i * (Rnd() + 0)) 'renvoit un nombre aléatoire se trouvant dans la collection de mot par rapport au niveau choisit 
        QuestionAccord = ListView5.Items(i)

        ' The statement joins columns 0, 1, 2 and 4 of the question row as text and leaves out
        ' column 3, the expected answer kept in Tampon1Ok, so each row needs at least five
        ' columns.
        OperationFait.Text = QuestionAccord.SubItems(0).Text + QuestionAccord.SubItems(1).Text + QuestionAccord.SubItems(2).Text + QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text ' l'index represente le numero de la colonne du listview 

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
    ''' Reads a pipe-separated text file into ListView1, one ListViewItem per line with the first
    ''' field as its text and the rest as subitems, and returns True once the whole file is read.
    ''' The separator is always reset to |, whatever is passed. The fallback to textfile1 applies
    ''' only when an empty string is passed, since the optional default is not empty.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' An absent file makes this constructor throw before the Exists test is reached; the
            ' empty Catch then returns False and leaves the list as it was, and Load does not
            ' check the result.
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        ' A blank line still yields one item with empty text, so it becomes an
                        ' empty row.
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView1.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Same reader as Fill_TreeView, filling ListView2 and falling back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView2.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Same reader, filling ListView3 and falling back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView3.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Same reader, filling ListView4, whose rows 0 and 1 give the observation, points and time
    ''' limit used by the answer and next-question handlers.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView4.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Same reader, filling ListView5, where each row is one question whose columns are combined
    ''' into the statement and the expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView5.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Same reader, filling ListView6 from the connection file and falling back to textfile6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sLine() As String
        Dim myArr As New ArrayList
        Dim fOk As Boolean = False

        Try
            Dim sBuffer As String = ""
            'Bei einem leeren Aufrufparameter nehmen wir den Defaultpfadname
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            Dim oReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sBuffer = oReader.ReadLine()
                    If sBuffer IsNot Nothing Then
                        sLine = sBuffer.Split(sSeperator)

                        Dim itm As New ListViewItem(sLine)

                        ListView6.Items.Add(itm)
                    End If
                Loop While sBuffer IsNot Nothing

                oReader.Close()
            End If
            fOk = True
        Catch ex As Exception

        End Try
        Return fOk
    End Function
    ''' <summary>
    ''' Scores the pupil's answer against Tampon1Ok, adds one 15-column row to ListView1, rewrites
    ''' the whole log file from that list, then clears the fields for the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon1Ok.Text
        ' EnonceFait is the sentence with the pupil's word between columns 1 and 4 of the
        ' question, and ReponseEnonce is the same sentence with the expected word; both are stored
        ' side by side in the log.
        EnonceFait.Text = QuestionAccord.SubItems(1).Text & Reponse.Text & QuestionAccord.SubItems(4).Text
        ReponseEnonce.Text = QuestionAccord.SubItems(1).Text & ReponseOk.Text & QuestionAccord.SubItems(4).Text


        ' This test and the next are exact string opposites, so exactly one of them runs; case and
        ' spaces count, so "Les" does not match "les".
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

            ' The next-question button is enabled only after an answer in either branch, so each
            ' question is scored before another is drawn.
            BtnOperation.Enabled = True

            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Time taken is the limit minus what is left, computed through implicit number
            ' conversion of both texts: a limit of 60 with 42 left gives 18.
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
            ' A wrong answer takes its observation and points from row 1, but the time limit still
            ' comes from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' Both branches add the same row, and its column order must match the indexes 0 to 14 that
        ' the write loop below reads.
        If ListView1.Items.Count = 0 Then

            Dim itm As ListViewItem
            itm = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)

            ' Both answers are DES-encrypted with the same key and IV as Crypter in
            ' MaternelleDevoirAddition and MaternelleDevoirSoustraction, so equal answers give
            ' equal Base64 text in all these logs.
            Dim clearbys2 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            des.Key = key
            des.IV = key
            Dim crypteur As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
            Dim cryptebys2 As Byte() = crypteur.TransformFinalBlock(clearbys2, 0, clearbys2.Length)
            reponseCoder = System.Convert.ToBase64String(cryptebys2)
            itm.SubItems.Add(reponseCoder)

            Dim clearbys As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New System.Security.Cryptography.DESCryptoServiceProvider
            des1.Key = key1
            des1.IV = key1
            Dim crypteur1 As System.Security.Cryptography.ICryptoTransform = des1.CreateEncryptor()
            Dim cryptebys As Byte() = crypteur1.TransformFinalBlock(clearbys, 0, clearbys.Length)
            reponseOkCoder = System.Convert.ToBase64String(cryptebys)

            itm.SubItems.Add(reponseOkCoder)
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill the last two columns, so every row has 15 and the write loop
            ' finds subitem 14.
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)

            itm = Nothing


        Else
            Dim itm1 As ListViewItem
            itm1 = ListView1.Items.Add(DateDuJour.Text)
            itm1.SubItems.Add(NomUtilisateur.Text)
            itm1.SubItems.Add(MatiereFait.Text)
            itm1.SubItems.Add(LessonFait.Text)
            itm1.SubItems.Add(NiveauFait.Text)
            itm1.SubItems.Add(OperationFait.Text)

            Dim clearbys21 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key12 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des12 As New System.Security.Cryptography.DESCryptoServiceProvider
            des12.Key = key12
            des12.IV = key12
            Dim crypteur12 As System.Security.Cryptography.ICryptoTransform = des12.CreateEncryptor()
            Dim cryptebys21 As Byte() = crypteur12.TransformFinalBlock(clearbys21, 0, clearbys21.Length)
            reponseCoder = System.Convert.ToBase64String(cryptebys21)
            itm1.SubItems.Add(reponseCoder)

            Dim clearbys11 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key11 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des11 As New System.Security.Cryptography.DESCryptoServiceProvider
            des11.Key = key11
            des11.IV = key11
            Dim crypteur11 As System.Security.Cryptography.ICryptoTransform = des11.CreateEncryptor()
            Dim cryptebys11 As Byte() = crypteur11.TransformFinalBlock(clearbys11, 0, clearbys11.Length)
            reponseOkCoder = System.Convert.ToBase64String(cryptebys11)

            itm1.SubItems.Add(reponseOkCoder)
            itm1.SubItems.Add(EnonceFait.Text)
            itm1.SubItems.Add(ReponseEnonce.Text)
            itm1.SubItems.Add(Observation.Text)
            itm1.SubItems.Add(Temps.Text)
            itm1.SubItems.Add(Point.Text)
            itm1.SubItems.Add(Reste.Text)
            itm1.SubItems.Add(ResteOk.Text)

            itm1 = Nothing

        End If
        ' The next row will carry this moment, the end of the current attempt, as its date.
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

        ' Without the append flag the file is overwritten, so ListView1, loaded from the log at
        ' start, must hold the full history; a loaded row with fewer than 15 fields would make the
        ' loop throw.
        Dim oWriter As New System.IO.StreamWriter(textfile1)

        For Each oLI As ListViewItem In ListView1.Items 'simiulaire à cible in
            ' Only column 8, the filled-in statement, has | replaced by a space so the pupil's
            ' answer cannot add a field; the other columns are written as they are.
            oWriter.WriteLine(oLI.Text & "|" & oLI.SubItems(1).Text & "|" & oLI.SubItems(2).Text & "|" & oLI.SubItems(3).Text & "|" & oLI.SubItems(4).Text & "|" & oLI.SubItems(5).Text & "|" & oLI.SubItems(6).Text & "|" & oLI.SubItems(7).Text _
                              & "|" & oLI.SubItems(8).Text.Replace("|", " ") & "|" & oLI.SubItems(9).Text & "|" & oLI.SubItems(10).Text & "|" & oLI.SubItems(11).Text & "|" & oLI.SubItems(12).Text & "|" & oLI.SubItems(13).Text & "|" & oLI.SubItems(14).Text)
        Next
        oWriter.Close()

        ' This keeps the same attempt from being logged twice; BtnOperation, enabled above, starts
        ' the next one.
        BtnReponse.Enabled = False

    End Sub
    ''' <summary>
    ''' Draws the next question the same way as the Load handler and resets the display, with the
    ''' countdown restarting from the full limit in ListView4 row 0.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        Dim position As Integer = Int(20 * (Rnd() + 0)) 'Renvoit un nombre Aléatoire

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * position

        i = ListView5.Items.Count 'Prend le total de la collection quel que soit le niveau
        ' Any row can come up again, including the one just answered, since nothing records
        ' earlier picks.
        i = Int(i * (Rnd() + 0)) 'renvoit un nombre aléatoire se trouvant dans la collection de mot par rapport au niveau choisit 
        QuestionAccord = ListView5.Items(i)

        OperationFait.Text = QuestionAccord.SubItems(0).Text + QuestionAccord.SubItems(1).Text + QuestionAccord.SubItems(2).Text + QuestionAccord.SubItems(4).Text
        Tampon1Ok.Text = QuestionAccord.SubItems(3).Text ' l'index represente le numero de la colonne du listview 

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden, and its text is cleared below, so the Reste column of
        ' the next logged row starts empty.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

End Class
