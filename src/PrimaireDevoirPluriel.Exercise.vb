Imports System.IO

Partial Public Class PrimaireDevoirPluriel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a timed plural exercise. On load it fills five list views from "|"-separated text
    ''' files, picks a random question from ListView5 and starts Timer1 counting Chrono down from
    ''' the limit in ListView4. A round ends either when BtnReponse compares the typed answer with
    ''' the expected one or when the countdown hits zero. Both paths build the two sentences, score
    ''' from ListView4, append a record with both answers encrypted to ListView1 and rewrite
    ''' textfile1. BtnOperation starts the next round. The field i first holds the question count
    ''' and then the chosen row index.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' These hold the Base64 ciphertext of the student's answer and of the expected answer. Each is
    ''' overwritten just before it is added as a sub-item, so it only reflects the last row built.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' The lists must be filled before the indexed reads further down. MatiereFait, LessonFait, the
    ''' question and the time limit all come from fixed rows of ListView2 to ListView5.
    ''' </summary>
    Private Sub PrimaireDevoirPluriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each loader is given a full path, so neither its optional default nor its empty-path
        ' fallback is used. ListView1 receives the saved history, which later saves append to and
        ' rewrite.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt")

        NiveauFait.Items.Add("Le pluriel des noms et adjectifs")
        ' The level list has a single entry, selected here so that its text goes into column 4 of
        ' every saved row.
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

        ' Row 1 of ListView2 and row 3 of ListView3 are read by fixed index. Those files need at
        ' least 2 and 4 lines, with at least two fields in ListView3's fourth line, or an
        ' ArgumentOutOfRangeException stops the load.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(3).SubItems(1).Text

        ' i is still 0 here, so this reads the first question and needs ListView5 to have at least
        ' one row; the random pick below replaces it.
        QuestionPluriel = ListView5.Items(i)
        ' The Windows Forms timer raises Tick through the message loop, so no tick can run before
        ' Chrono gets its starting value on the next line.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        Dim nb As Integer
        ' Rnd returns values from 0 up to but not including 1, so nb falls in 0 to 19 and Nombre2
        ' in 1 to 100. Nombre1 is their product, e.g. 7 and 3 give 21.
        nb = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nb
        i = ListView5.Items.Count

        ' Scaling the count by Rnd and truncating gives a row index from 0 to count minus 1, e.g.
        ' 10 questions and Rnd 0.57 give row 5. An empty ListView5 gives 0, and the Items read
        ' then fails.
        i = Int(i * (Rnd() + 0))
        QuestionPluriel = ListView5.Items(i)

        ' Columns 0 and 1 form the prompt shown to the student and column 4 is the expected
        ' answer, so each question line needs at least five "|"-separated fields.
        OperationFait.Text = QuestionPluriel.SubItems(0).Text + QuestionPluriel.SubItems(1).Text
        Tampon1Ok.Text = QuestionPluriel.SubItems(4).Text
        ' The screen is reset for answering: result markers hidden, answer box enabled and the
        ' level list locked. Both buttons stay disabled until typing enables BtnReponse.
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
    ''' Appends every line of the file to ListView1 as one item: the first "|"-separated field
    ''' becomes the item text and the rest become its sub-items. Existing rows are kept, so calling
    ''' it twice duplicates them. It returns True once reading finishes. It returns False if any
    ''' step throws, with the exception discarded and the list possibly partly filled.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sContents() As String
        Dim ArrL As New ArrayList
        Fill_TreeView = False

        Try
            Dim srReader As StreamReader
            Dim sLine As String, itmX As ListViewItem
            sLine = ""

            ' An explicitly empty path falls back to textfile1; the optional default applies only
            ' when the argument is omitted.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every file is split on "|" whatever the
            ' caller passes.
            sSeperator = "|"

            ' Opening the reader throws when the file is missing, which jumps to the Catch and
            ' returns False. The File.Exists branch is therefore reached only for a file that
            ' opened.
            srReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                Me.ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = srReader.ReadLine
                    ' ReadLine returns Nothing only at end of file; an empty line still adds a
                    ' one-column item with empty text.
                    If Not sLine Is Nothing Then
                        sContents = sLine.Split(CChar(sSeperator))
                        itmX = New ListViewItem(sContents)
                        Me.ListView1.Items.Add(itmX)
                    End If
                Loop While Not sLine Is Nothing
                srReader.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads the same way as Fill_TreeView but into ListView2, with textfile2 as the empty-path
    ''' fallback.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sContents() As String
        Dim ArrL As New ArrayList
        Fill_TreeView2 = False

        Try
            Dim srReader As StreamReader
            Dim sLine As String, itmX As ListViewItem
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            srReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                Me.ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = srReader.ReadLine
                    If Not sLine Is Nothing Then
                        sContents = sLine.Split(CChar(sSeperator))
                        itmX = New ListViewItem(sContents)
                        Me.ListView2.Items.Add(itmX)
                    End If
                Loop While Not sLine Is Nothing
                srReader.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads the same way into ListView3, with textfile3 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sContents() As String
        Dim ArrL As New ArrayList
        Fill_TreeView3 = False

        Try
            Dim srReader As StreamReader
            Dim sLine As String, itmX As ListViewItem
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            srReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                Me.ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = srReader.ReadLine
                    If Not sLine Is Nothing Then
                        sContents = sLine.Split(CChar(sSeperator))
                        itmX = New ListViewItem(sContents)
                        Me.ListView3.Items.Add(itmX)
                    End If
                Loop While Not sLine Is Nothing
                srReader.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads the same way into ListView4. That list feeds scoring: row 0 gives the observation,
    ''' points and, in column 2, the time limit, and row 1 gives the observation and points for a
    ''' miss.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sContents() As String
        Dim ArrL As New ArrayList
        Fill_TreeView4 = False

        Try
            Dim srReader As StreamReader
            Dim sLine As String, itmX As ListViewItem
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            srReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                Me.ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = srReader.ReadLine
                    If Not sLine Is Nothing Then
                        sContents = sLine.Split(CChar(sSeperator))
                        itmX = New ListViewItem(sContents)
                        Me.ListView4.Items.Add(itmX)
                    End If
                Loop While Not sLine Is Nothing
                srReader.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads the same way into ListView5, the question pool. Columns 0 to 4 of each row are read by
    ''' index when a question is drawn and when the sentences are built.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sContents() As String
        Dim ArrL As New ArrayList
        Fill_TreeView5 = False

        Try
            Dim srReader As StreamReader
            Dim sLine As String, itmX As ListViewItem
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            srReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                Me.ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = srReader.ReadLine
                    If Not sLine Is Nothing Then
                        sContents = sLine.Split(CChar(sSeperator))
                        itmX = New ListViewItem(sContents)
                        Me.ListView5.Items.Add(itmX)
                    End If
                Loop While Not sLine Is Nothing
                srReader.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Grades the typed answer, builds and saves the record, and leaves only BtnOperation usable.
    ''' Timer1 is stopped in both outcomes, so the Tick handler cannot save the same round a second
    ''' time.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon1Ok.Text
        ' Both sentences join question columns 2, 1 and 3 and then an answer, the student's in
        ' EnonceFait and the expected one in ReponseEnonce, so the two differ only at the end.
        EnonceFait.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + Reponse.Text
        ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + ReponseOk.Text
        ' The answer must equal column 4 as a whole string, so an extra space counts as wrong. The
        ' two Ifs test opposite conditions on values neither block changes, so exactly one runs.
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
            ' A correct answer takes observation and points from row 0 of ListView4 and re-enables
            ' the level list.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Time used is the limit minus what is left, e.g. a limit of 30 with 18 still on
            ' Chrono gives 12.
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
            ' After a miss the level list stays disabled, unlike in the correct branch.
            NiveauFait.Enabled = False
            Reponse.Enabled = False
            ' Row 1 of ListView4 holds the observation and points for a miss.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ''Stockage dans dans la ListView1 qui est la relation avec le fichier txt permettant ainsi la sauvegarde 
        If ListView1.Items.Count = 0 Then
            ' Both branches append the same row. It holds the date text, then 14 sub-items: user,
            ' MatiereFait, LessonFait, level, prompt, the two encrypted answers, the two
            ' sentences, observation, time, points, Reste and ResteOk, in the order the writer
            ' below expects.
            With Me.ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim Buffer() As Byte, Buffer2() As Byte
                'définit l'encodage des caractères


                Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The fixed string's UTF-8 bytes serve as both the 8-byte DES key and the IV. The
                ' encryptor pads to whole 8-byte blocks, so a 9-byte answer gives 16 bytes of
                ' ciphertext and 24 Base64 characters.
                Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES.Key = Buffer2
                DES.IV = Buffer2

                'utilise une fonction DES pour chiffrer les données
                Dim ChiffreMoiCa As System.Security.Cryptography.ICryptoTransform = DES.CreateEncryptor()
                ' TransformFinalBlock encrypts the whole buffer in one call and adds the final
                ' padding, so no stream is needed.
                Dim ResultatChiffrement() As Byte = ChiffreMoiCa.TransformFinalBlock(Buffer, 0, Buffer.Length)

                'utilise l'encdage Base64 pour écrire le fichier de sortie
                reponseCoder = Convert.ToBase64String(ResultatChiffrement)
                ' Column 6 holds the student's answer as Base64 ciphertext; the Base64 alphabet
                ' has no "|", so this field cannot break the line format.
                .SubItems.Add(reponseCoder)
                ''Pour ReponseOk
                Buffer = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES2.Key = Buffer2
                DES2.IV = Buffer2

                'utilise une fonction DES pour chiffrer les données
                Dim ChiffreMoiCa_Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                Dim ResultatChiffrement_Ok() As Byte = ChiffreMoiCa_Ok.TransformFinalBlock(Buffer, 0, Buffer.Length)

                'utilise l'encdage Base64 pour écrire le fichier de sortie
                reponseOkCoder = Convert.ToBase64String(ResultatChiffrement_Ok)
                ' Column 7 is the expected answer, encrypted the same way with a separate provider
                ' instance.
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

                Dim Buffer() As Byte, Buffer2() As Byte
                'définit l'encodage des caractères


                Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES.Key = Buffer2
                DES.IV = Buffer2

                'utilise une fonction DES pour chiffrer les données
                Dim ChiffreMoiCa As System.Security.Cryptography.ICryptoTransform = DES.CreateEncryptor()
                Dim ResultatChiffrement() As Byte = ChiffreMoiCa.TransformFinalBlock(Buffer, 0, Buffer.Length)

                'utilise l'encdage Base64 pour écrire le fichier de sortie
                reponseCoder = Convert.ToBase64String(ResultatChiffrement)
                .SubItems.Add(reponseCoder)
                ''Pour ReponseOk
                Buffer = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()

                DES2.Key = Buffer2
                DES2.IV = Buffer2

                'utilise une fonction DES pour chiffrer les données
                Dim ChiffreMoiCa_Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                Dim ResultatChiffrement_Ok() As Byte = ChiffreMoiCa_Ok.TransformFinalBlock(Buffer, 0, Buffer.Length)

                'utilise l'encdage Base64 pour écrire le fichier de sortie
                reponseOkCoder = Convert.ToBase64String(ResultatChiffrement_Ok)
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

        ''Vide les champs 
        DateDuJour.Text = Date.Now
        ' The fields are reset only after the row has been added, because the row is read from
        ' them; DateDuJour gets a fresh timestamp for the next record.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse fires TextChanged, which enables BtnReponse, so the disable at the end
        ' of this handler must stay after it.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ''******************************************************************************************
        'Enregistrement dans un fichier txt ce qu il y a dans la listview
        'écrire dans le fichier ce qu il y a dans la listview lors de validation.
        'Apres le fichier est crée le fermer

        Dim file As New StreamWriter(textfile1)

        'Puis on traite le contenu de la grille (On boucle sur la grille jusqu'à atteindre son extrémité):
        For Each item As ListViewItem In ListView1.Items
            ' Writes the date and sub-items 1 to 14 joined by "|", the format Fill_TreeView splits
            ' back. Every row must have those 15 columns, or SubItems(14) throws; a "|" inside a
            ' plain-text field would shift the columns on reload.
            file.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next

        ' The writer was opened with a path only, so it replaced the file's previous content;
        ' closing flushes the new history to disk.
        file.Close()
        ' The answer button stays off until Reponse changes again, so a round cannot be saved
        ' twice by repeated clicks.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next round. It restarts the countdown from the limit in ListView4, draws new
    ''' numbers and a random question the same way as the load handler, and puts the controls back
    ''' into answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim nb As Integer
        ' Same ranges as at load: nb 0 to 19 and Nombre2 1 to 100.
        nb = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * nb
        i = ListView5.Items.Count

        ' Draws a row index from 0 to count minus 1; the same question can be drawn again in
        ' consecutive rounds.
        i = Int(i * (Rnd() + 0))
        QuestionPluriel = ListView5.Items(i)

        OperationFait.Text = QuestionPluriel.SubItems(0).Text + QuestionPluriel.SubItems(1).Text
        Tampon1Ok.Text = QuestionPluriel.SubItems(4).Text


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
    ''' Counts Chrono down once per tick. On the tick that reaches zero it saves the round as a
    ''' miss, as a wrong answer does, but shows the time-out label instead of the miss text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Late-bound arithmetic converts the text, subtracts 1 and stores it back, e.g. "12"
        ' becomes "11".
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' Whatever was typed before time ran out, possibly nothing, is stored as the student's
            ' answer beside the expected one.
            EnonceFait.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + Reponse.Text
            ReponseEnonce.Text = QuestionPluriel.SubItems(2).Text + QuestionPluriel.SubItems(1).Text + QuestionPluriel.SubItems(3).Text + ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = False
            ' A time-out is scored from row 1 of ListView4, like a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the recorded time is the whole limit.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ''Stockage dans dans la ListView1 qui est la relation avec le fichier txt permettant ainsi la sauvegarde 
            If ListView1.Items.Count = 0 Then
                ' Appends the same 15-column row, with both answers encrypted, as BtnReponse_Click
                ' does.
                With Me.ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim Buffer() As Byte, Buffer2() As Byte
                    'définit l'encodage des caractères


                    Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                    DES.Key = Buffer2
                    DES.IV = Buffer2

                    'utilise une fonction DES pour chiffrer les données
                    Dim ChiffreMoiCa As System.Security.Cryptography.ICryptoTransform = DES.CreateEncryptor()
                    Dim ResultatChiffrement() As Byte = ChiffreMoiCa.TransformFinalBlock(Buffer, 0, Buffer.Length)

                    'utilise l'encdage Base64 pour écrire le fichier de sortie
                    reponseCoder = Convert.ToBase64String(ResultatChiffrement)
                    .SubItems.Add(reponseCoder)
                    ''Pour ReponseOk
                    Buffer = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()

                    DES2.Key = Buffer2
                    DES2.IV = Buffer2

                    'utilise une fonction DES pour chiffrer les données
                    Dim ChiffreMoiCa_Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                    Dim ResultatChiffrement_Ok() As Byte = ChiffreMoiCa_Ok.TransformFinalBlock(Buffer, 0, Buffer.Length)

                    'utilise l'encdage Base64 pour écrire le fichier de sortie
                    reponseOkCoder = Convert.ToBase64String(ResultatChiffrement_Ok)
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

                    Dim Buffer() As Byte, Buffer2() As Byte
                    'définit l'encodage des caractères


                    Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider()

                    DES.Key = Buffer2
                    DES.IV = Buffer2

                    'utilise une fonction DES pour chiffrer les données
                    Dim ChiffreMoiCa As System.Security.Cryptography.ICryptoTransform = DES.CreateEncryptor()
                    Dim ResultatChiffrement() As Byte = ChiffreMoiCa.TransformFinalBlock(Buffer, 0, Buffer.Length)

                    'utilise l'encdage Base64 pour écrire le fichier de sortie
                    reponseCoder = Convert.ToBase64String(ResultatChiffrement)
                    .SubItems.Add(reponseCoder)
                    ''Pour ReponseOk
                    Buffer = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Buffer2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()

                    DES2.Key = Buffer2
                    DES2.IV = Buffer2

                    'utilise une fonction DES pour chiffrer les données
                    Dim ChiffreMoiCa_Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                    Dim ResultatChiffrement_Ok() As Byte = ChiffreMoiCa_Ok.TransformFinalBlock(Buffer, 0, Buffer.Length)

                    'utilise l'encdage Base64 pour écrire le fichier de sortie
                    reponseOkCoder = Convert.ToBase64String(ResultatChiffrement_Ok)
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

            ''Vide les champs 
            DateDuJour.Text = Date.Now
            ' Reset after the row is built. Clearing Reponse next raises TextChanged, which
            ' enables BtnReponse until the disable at the end of this block.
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

            ''******************************************************************************************
            'Enregistrement dans un fichier txt ce qu il y a dans la listview
            'écrire dans le fichier ce qu il y a dans la listview lors de validation.
            'Apres le fichier est crée le fermer

            Dim file As New StreamWriter(textfile1)

            'Puis on traite le contenu de la grille (On boucle sur la grille jusqu'à atteindre son extrémité):
            For Each item As ListViewItem In ListView1.Items
                ' Overwrites textfile1 with the whole of ListView1, one "|"-separated line of 15
                ' fields per row.
                file.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next

            file.Close()
            ' This disable must follow the clearing of Reponse above, whose TextChanged turned the
            ' button back on.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Typing, or any change made by code, enables the answer button. The answer and timer handlers
    ''' switch it off again after clearing Reponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
