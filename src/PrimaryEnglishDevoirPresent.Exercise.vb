Imports System.Text

Partial Public Class PrimaryEnglishDevoirPresent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fills five ListViews from pipe-separated files under chemin, reads fixed cells from
    ''' them and then draws the first question. ListView1 holds the saved result history, ListView2
    ''' and ListView3 supply the subject and lesson labels, ListView4 holds the result options and
    ''' ListView5 the question bank. In ListView4, row 0 is used for a correct answer and row 1 for
    ''' a wrong or late one, and column 2 of row 0 is the countdown start. Only the question bank's
    ''' load result is checked.
    ''' </summary>
    Private Sub PrimaryEnglishDevoirPresent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = My.Application.Info.AssemblyName
        ' The return values of the first four loads are ignored, so a missing file leaves its
        ' ListView empty and the fixed cell reads below then throw.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Fill_TreeView5 has already shown the error message when it returns False; Exit Sub keeps
        ' the rest of Load from indexing an empty question list.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPresent.txt", "|") Then Me.Close() : Exit Sub

        ' Only one level is offered, and this text is saved in the level column of every result
        ' row.
        NiveauFait.Items.Add("Present tense")
        NiveauFait.Text = NiveauFait.Items.Item(0)
        ' These first settings are partly overridden further down once the question is drawn; for
        ' example, masquer is hidden again and Reponse is enabled.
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
        ' Date.Now is turned into text with the current culture, and this string becomes the first
        ' column of the next saved row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These cells are at fixed positions: the subject is the first field of the third line of
        ' Matiere.txt, and the lesson is the third field of the fourth line of Lecon.txt. So those
        ' files need at least 3 and 4 lines, and that fourth line needs at least 3 fields.
        MatiereFait.Text = ListView2.Items.Item(2).SubItems.Item(0).Text
        LessonFait.Text = ListView3.Items.Item(3).SubItems.Item(2).Text


        ' This reads ListView5 at whatever index the shared field i holds before it is redrawn
        ' below, so that index must already be inside the question list here.
        EnglishQuestionDevoirArticle = ListView5.Items.Item(i)
        Timer1.Start()
        ' Chrono starts at the countdown value from ListView4 row 0, column 2, and Timer1_Tick
        ' lowers it by one per tick.
        Chrono.Text = (ListView4.Items.Item(0).SubItems.Item(2).Text)
        ' Randomize seeds Rnd from the system timer, so each session draws differently.
        Randomize()

        ' Rnd returns a value in [0, 1), so Compteur is 0 to 19 and Nombre2 is 1 to 100. For
        ' example, Rnd values 0.23 and 0.456 give Compteur 4 and Nombre2 46, so Nombre1 is 184.
        Dim Compteur As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = (Nombre2.Text * Compteur)

        ' Int(Count * Rnd) picks an index from 0 to Count - 1. With 40 questions and Rnd 0.999 it
        ' gives 39. Each draw is independent, so the same question can come back.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items.Item(i)
        ' Each question row needs at least five fields. Fields 0, 1, 2 and 4 are joined into the
        ' displayed question, and field 3 is the expected answer, kept in Tampon1Ok. A row
        ' a|b|c|d|e shows "abce" and expects "d".
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems.Item(0).Text + EnglishQuestionDevoirArticle.SubItems.Item(1).Text + EnglishQuestionDevoirArticle.SubItems.Item(2).Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems.Item(3).Text
        ' This puts the form in its answering state: feedback is hidden, Reponse is open, and both
        ' buttons stay disabled until the pupil types (see Reponse_TextChanged) or the round ends.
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
    ''' Reads sPath line by line and adds one ListViewItem per line to ListView1, splitting on '|'
    ''' so the first field becomes the item text and the rest become its subitems. Returns True when
    ''' the whole file was read and False if opening or reading threw, with the error swallowed.
    ''' Fill_TreeView2 to Fill_TreeView5 repeat this logic for ListView2 to ListView5.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'fill a ListView composed of Columns Item and SubItem 
        'with the content of a text file located at sPath
        Dim sArray As String()
        Dim myArray As New ArrayList()
        Dim bRetVal As Boolean = False

        Dim ListItem As ListViewItem
        Dim oStream As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            ' Len is 0 for both Nothing and "", and either one falls back to the path held in
            ' textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is replaced, so every call splits on '|' whatever it passes.
            ' CType to Char takes the first character of the string.
            sSeperator = "|"

            'ouvre le stream
            oStream = New System.IO.StreamReader(sPath)

            ' The StreamReader constructor above already throws for a missing file, which lands in
            ' the Catch and returns False, so this test only sees a file that was just opened.
            If System.IO.File.Exists(sPath) Then
                ' Details view is needed for the subitems to show as columns.
                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                ' ReadLine returns Nothing only at end of file. A blank line comes back as "" and
                ' still adds an item with one empty column. Split keeps empty fields, so "a||b"
                ' gives three columns.
                Do
                    sLine = oStream.ReadLine()


                    If Not sLine Is Nothing Then
                        'split to an array of string
                        sArray = sLine.Split(New Char() {CType(sSeperator, Char)})
                        'Crée un ListViewItem avec ses sous éléments
                        ListItem = New ListViewItem(sArray)
                        ' Ajoute L'ListViewItem à la ListView
                        ListView1.Items.Add(ListItem)
                    End If


                Loop Until sLine Is Nothing
                ' Closing the reader releases the file so it can be opened again for writing when
                ' results are saved.
                oStream.Close()
            End If
            ' This is set only after the whole file is read without an exception. A read error
            ' partway through still returns False, with the lines read so far already added.
            bRetVal = True
        Catch ex As Exception
            'do nothing
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Same reading loop as Fill_TreeView, filling ListView2 with the subject rows. An empty path
    ''' falls back to textfile2, and any exception returns False silently.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'fill a ListView composed of Columns Item and SubItem 
        'with the content of a text file located at sPath
        Dim sArray As String()
        Dim myArray As New ArrayList()
        Dim bRetVal As Boolean = False

        Dim ListItem As ListViewItem
        Dim oStream As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            'ouvre le stream
            oStream = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sLine = oStream.ReadLine()


                    If Not sLine Is Nothing Then
                        'split to an array of string
                        sArray = sLine.Split(New Char() {CType(sSeperator, Char)})
                        'Crée un ListViewItem avec ses sous éléments
                        ListItem = New ListViewItem(sArray)
                        ' Ajoute L'ListViewItem à la ListView
                        ListView2.Items.Add(ListItem)
                    End If


                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            bRetVal = True
        Catch ex As Exception
            'do nothing
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Same reading loop, filling ListView3 with the lesson rows. An empty path falls back to
    ''' textfile3, and errors return False silently.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'fill a ListView composed of Columns Item and SubItem 
        'with the content of a text file located at sPath
        Dim sArray As String()
        Dim myArray As New ArrayList()
        Dim bRetVal As Boolean = False

        Dim ListItem As ListViewItem
        Dim oStream As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            'ouvre le stream
            oStream = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sLine = oStream.ReadLine()


                    If Not sLine Is Nothing Then
                        'split to an array of string
                        sArray = sLine.Split(New Char() {CType(sSeperator, Char)})
                        'Crée un ListViewItem avec ses sous éléments
                        ListItem = New ListViewItem(sArray)
                        ' Ajoute L'ListViewItem à la ListView
                        ListView3.Items.Add(ListItem)
                    End If


                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            bRetVal = True
        Catch ex As Exception
            'do nothing
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Same reading loop, filling ListView4 with the result options. Rows 0 and 1 are read with
    ''' three fields each by the grading code, so this file needs at least two such lines. An empty
    ''' path falls back to textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'fill a ListView composed of Columns Item and SubItem 
        'with the content of a text file located at sPath
        Dim sArray As String()
        Dim myArray As New ArrayList()
        Dim bRetVal As Boolean = False

        Dim ListItem As ListViewItem
        Dim oStream As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            'ouvre le stream
            oStream = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sLine = oStream.ReadLine()


                    If Not sLine Is Nothing Then
                        'split to an array of string
                        sArray = sLine.Split(New Char() {CType(sSeperator, Char)})
                        'Crée un ListViewItem avec ses sous éléments
                        ListItem = New ListViewItem(sArray)
                        ' Ajoute L'ListViewItem à la ListView
                        ListView4.Items.Add(ListItem)
                    End If


                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            bRetVal = True
        Catch ex As Exception
            'do nothing
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Same reading loop for the question bank in ListView5, with textfile5 as the fallback. Unlike
    ''' the other four, it reports the exception, and Load closes the form when this returns False.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'fill a ListView composed of Columns Item and SubItem 
        'with the content of a text file located at sPath
        Dim sArray As String()
        Dim myArray As New ArrayList()
        Dim bRetVal As Boolean = False

        Dim ListItem As ListViewItem
        Dim oStream As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            'ouvre le stream
            oStream = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sLine = oStream.ReadLine()


                    If Not sLine Is Nothing Then
                        'split to an array of string
                        sArray = sLine.Split(New Char() {CType(sSeperator, Char)})
                        'Crée un ListViewItem avec ses sous éléments
                        ListItem = New ListViewItem(sArray)
                        ' Ajoute L'ListViewItem à la ListView
                        ListView5.Items.Add(ListItem)
                    End If


                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            bRetVal = True
        Catch ex As Exception
            ' The exception text, for example a missing file, is shown before False is returned.
            MsgBox(ex.Message)
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Grades the typed answer, appends a 15-column result row to ListView1 and rewrites the whole
    ''' history file. Timer1_Tick does the same recording when the countdown reaches zero, so any
    ''' change to the row layout has to be made in both places.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' ReponseOk must be filled before the model sentence and the encrypted expected answer are
        ' built from it below.
        ReponseOk.Text = Tampon1Ok.Text

        ' The sentence is rebuilt from fields 1 and 4 of the current question around the pupil's
        ' answer, and on the next line around the expected one. With field 1 "x", field 4 "z" and
        ' answer "y", the result is "xyz".
        EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems.Item(1).Text + Reponse.Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text

        ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems.Item(1).Text + ReponseOk.Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text

        ' The two If blocks test = and <> on the same strings, so exactly one of them runs. The
        ' whole text is compared, so an extra space makes the answer count as wrong.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first freezes Chrono, so the elapsed time computed below is
            ' final.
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
            ' A correct answer takes its observation and points from row 0 of ListView4.
            Observation.Text = (ListView4.Items.Item(0).SubItems.Item(0).Text)
            Point.Text = (ListView4.Items.Item(0).SubItems.Item(1).Text)
            ' Temps relies on implicit string-to-number conversion: a limit of 30 with 18 left on
            ' Chrono gives 12.
            Temps.Text = ((ListView4.Items.Item(0).SubItems.Item(2).Text) - (Chrono.Text))

        End If

        ' A wrong answer takes its observation and points from row 1, while the elapsed time still
        ' uses the limit from row 0.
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
            ' Enabling BtnOperation lets the pupil ask for the next question.
            BtnOperation.Enabled = True
            Reponse.Enabled = False
            Observation.Text = (ListView4.Items.Item(1).SubItems.Item(0).Text)
            Point.Text = (ListView4.Items.Item(1).SubItems.Item(1).Text)
            Temps.Text = (ListView4.Items.Item(0).SubItems.Item(2).Text) - (Chrono.Text)
        End If

        ' Both branches build the same row, so the count test does not change the result. The
        ' column order is: 0 date, 1 user, 2 subject, 3 lesson, 4 level, 5 question, 6 encrypted
        ' answer, 7 encrypted expected answer, 8 pupil sentence, 9 model sentence, 10 observation,
        ' 11 time, 12 points, 13 Reste, 14 ResteOk.
        If ListView1.Items.Count = 0 Then

            Dim item As ListViewItem

            item = ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)


            Dim AReponse As Byte()

            ' ASCIIEncoding.UTF8 is the shared Encoding.UTF8, so the answer is encoded as UTF-8,
            ' not ASCII.
            AReponse = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)

            '------------------------------
            'Reponse cryptée
            '------------------------------
            'création et définition de la clé de chiffrement
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            ' DES accepts only an 8-byte key and an 8-byte IV, so the key string must encode to
            ' exactly 8 bytes or these setters throw. The same bytes are used for both.
            Dim crypteur1 As New System.Security.Cryptography.DESCryptoServiceProvider
            crypteur1.Key = key
            crypteur1.IV = key

            ' création du cryptage
            Dim encrypt1 As System.Security.Cryptography.ICryptoTransform = crypteur1.CreateEncryptor()

            'preparaton voodoo preliminaire
            Dim reponse1 As Byte()

            'cryptage de la reponse
            reponse1 = encrypt1.TransformFinalBlock(AReponse, 0, AReponse.Length)


            'remise au net
            ReponseCoder = Convert.ToBase64String(reponse1)
            ' With the default CBC mode and PKCS7 padding, the ciphertext is the input rounded up
            ' to the next multiple of 8 bytes. A 4-byte answer gives 8 bytes (12 Base64
            ' characters), an 8-byte answer gives 16 bytes (24 characters), and an empty answer
            ' still yields one full padding block. ReponseCoder is a class field and keeps this
            ' last value.
            item.SubItems.Add(ReponseCoder)


            '------------------------------
            '------------------------------
            'creation du second codeur
            Dim AReponseOk As Byte()

            ' The expected answer goes through the same steps with a second provider built from
            ' the same key bytes, so both columns can be decrypted with one key.
            AReponseOk = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)

            '------------------------------
            'ReponseOk cryptée
            '------------------------------
            'création et définition de la clé de chiffrement
            Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim crypteur As New System.Security.Cryptography.DESCryptoServiceProvider
            crypteur.Key = key2
            crypteur.IV = key2

            ' création du cryptage
            Dim encrypt As System.Security.Cryptography.ICryptoTransform = crypteur.CreateEncryptor()

            'preparaton voodoo preliminaire
            Dim reponseOkBytes As Byte()

            'cryptage de la bonne reponse
            reponseOkBytes = encrypt.TransformFinalBlock(AReponseOk, 0, AReponseOk.Length)


            'remise au net
            ReponseOkCoder = Convert.ToBase64String(reponseOkBytes)
            item.SubItems.Add(ReponseOkCoder)


            '----------------------------------
            '----------------------------------


            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste and ResteOk are saved as they stand, since this handler does not set either of
            ' them.
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing

        Else
            Dim item As ListViewItem

            ' This branch builds the same row as the one above.
            item = ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)


            Dim AReponse As Byte()

            AReponse = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)

            '------------------------------
            'Reponse cryptée
            '------------------------------
            'création et définition de la clé de chiffrement
            Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim crypteur1 As New System.Security.Cryptography.DESCryptoServiceProvider
            crypteur1.Key = key
            crypteur1.IV = key

            ' création du cryptage
            Dim encrypt1 As System.Security.Cryptography.ICryptoTransform = crypteur1.CreateEncryptor()

            'preparaton voodoo preliminaire
            Dim reponse1 As Byte()

            'cryptage de la reponse
            reponse1 = encrypt1.TransformFinalBlock(AReponse, 0, AReponse.Length)


            'remise au net
            ReponseCoder = Convert.ToBase64String(reponse1)
            item.SubItems.Add(ReponseCoder)


            '------------------------------
            '------------------------------
            'creation du second codeur
            Dim AReponseOk As Byte()

            AReponseOk = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)

            '------------------------------
            'ReponseOk cryptée
            '------------------------------
            'création et définition de la clé de chiffrement
            Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

            Dim crypteur As New System.Security.Cryptography.DESCryptoServiceProvider
            crypteur.Key = key2
            crypteur.IV = key2

            ' création du cryptage
            Dim encrypt As System.Security.Cryptography.ICryptoTransform = crypteur.CreateEncryptor()

            'preparaton voodoo preliminaire
            Dim reponseOkBytes As Byte()

            'cryptage de la bonne reponse
            reponseOkBytes = encrypt.TransformFinalBlock(AReponseOk, 0, AReponseOk.Length)


            'remise au net
            ReponseOkCoder = Convert.ToBase64String(reponseOkBytes)
            item.SubItems.Add(ReponseOkCoder)


            '----------------------------------
            '----------------------------------


            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing

        End If

        ' The next row will be stamped with this moment, the end of the previous question, not
        ' with the time it is answered.
        DateDuJour.Text = (Date.Now)
        NomUtilisateur.Text = (Identification.Login.Text)
        OperationFait.Text = ""
        ' Clearing non-empty text fires Reponse_TextChanged, which enables BtnReponse again, so
        ' the disable at the end of this handler has to stay after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The StreamWriter truncates the file at textfile1, and every row of ListView1, loaded and
        ' new, is written back. Each row needs all 15 columns or SubItems(14) throws, and that
        ' includes rows loaded at startup.
        Dim ecrivain As New System.IO.StreamWriter(textfile1)

        For Each ListItem As ListViewItem In ListView1.Items
            ' Fields are joined with '|', the separator the loaders split on. Base64 never
            ' contains '|', but a '|' typed into any text field would add a column when the file
            ' is read back.
            ecrivain.WriteLine(ListItem.Text & "|" & ListItem.SubItems(1).Text & "|" & ListItem.SubItems(2).Text & "|" & ListItem.SubItems(3).Text & "|" & ListItem.SubItems(4).Text & "|" & ListItem.SubItems(5).Text & "|" & ListItem.SubItems(6).Text & "|" & ListItem.SubItems(7).Text & "|" & ListItem.SubItems(8).Text & "|" & ListItem.SubItems(9).Text & "|" & ListItem.SubItems(10).Text & "|" & ListItem.SubItems(11).Text & "|" & ListItem.SubItems(12).Text & "|" & ListItem.SubItems(13).Text & "|" & ListItem.SubItems(14).Text)
        Next

        ecrivain.Close()
        BtnReponse.Enabled = (False)
    End Sub

    ''' <summary>
    ''' Draws the next question the same way Load does: it restarts the countdown at the limit,
    ''' picks a random row of ListView5 and resets the form to its answering state. The shared i and
    ''' EnglishQuestionDevoirArticle it sets are what BtnReponse_Click and Timer1_Tick read later.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = (ListView4.Items.Item(0).SubItems.Item(2).Text)
        Randomize()

        ' This is the same draw as in Load: Compteur is 0 to 19 and Nombre2 is 1 to 100.
        Dim Compteur As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = (Nombre2.Text * Compteur)
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        EnglishQuestionDevoirArticle = ListView5.Items.Item(i)
        OperationFait.Text = EnglishQuestionDevoirArticle.SubItems.Item(0).Text + EnglishQuestionDevoirArticle.SubItems.Item(1).Text + EnglishQuestionDevoirArticle.SubItems.Item(2).Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text
        Tampon1Ok.Text = EnglishQuestionDevoirArticle.SubItems.Item(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled and cleared here but stays hidden.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts Chrono down by one per tick. Reaching zero ends the round as a failure and records it
    ''' the same way BtnReponse_Click does, using row 1 of ListView4 for the observation and points.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so the subtraction and the test against 0 go through implicit numeric
        ' conversion. A limit of 0 or less steps straight past zero and the timeout never fires,
        ' so the limit must be at least 1.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever the pupil has typed so far is recorded as the answer, next to the expected
            ' one.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = EnglishQuestionDevoirArticle.SubItems.Item(1).Text + Reponse.Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text

            ReponseEnonce.Text = EnglishQuestionDevoirArticle.SubItems.Item(1).Text + ReponseOk.Text + EnglishQuestionDevoirArticle.SubItems.Item(4).Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = (ListView4.Items.Item(1).SubItems.Item(0).Text)
            Point.Text = (ListView4.Items.Item(1).SubItems.Item(1).Text)
            ' At timeout Chrono is 0, so Temps equals the full limit, for example 30.
            Temps.Text = (ListView4.Items.Item(0).SubItems.Item(2).Text) - (Chrono.Text)

            ' This builds the same 15-column row as BtnReponse_Click, here for a question that
            ' timed out.
            If ListView1.Items.Count = 0 Then

                Dim item As ListViewItem

                item = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                Dim AReponse As Byte()

                AReponse = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)

                '------------------------------
                'Reponse cryptée
                '------------------------------
                'création et définition de la clé de chiffrement
                Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

                Dim crypteur1 As New System.Security.Cryptography.DESCryptoServiceProvider
                crypteur1.Key = key
                crypteur1.IV = key

                ' création du cryptage
                Dim encrypt1 As System.Security.Cryptography.ICryptoTransform = crypteur1.CreateEncryptor()

                'preparaton voodoo preliminaire
                Dim reponse1 As Byte()

                'cryptage de la reponse
                reponse1 = encrypt1.TransformFinalBlock(AReponse, 0, AReponse.Length)


                'remise au net
                ReponseCoder = Convert.ToBase64String(reponse1)
                item.SubItems.Add(ReponseCoder)


                '------------------------------
                '------------------------------
                'creation du second codeur
                Dim AReponseOk As Byte()

                AReponseOk = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)

                '------------------------------
                'ReponseOk cryptée
                '------------------------------
                'création et définition de la clé de chiffrement
                Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

                Dim crypteur As New System.Security.Cryptography.DESCryptoServiceProvider
                crypteur.Key = key2
                crypteur.IV = key2

                ' création du cryptage
                Dim encrypt As System.Security.Cryptography.ICryptoTransform = crypteur.CreateEncryptor()

                'preparaton voodoo preliminaire
                Dim reponseOkBytes As Byte()

                'cryptage de la bonne reponse
                reponseOkBytes = encrypt.TransformFinalBlock(AReponseOk, 0, AReponseOk.Length)


                'remise au net
                ReponseOkCoder = Convert.ToBase64String(reponseOkBytes)
                item.SubItems.Add(ReponseOkCoder)


                '----------------------------------
                '----------------------------------


                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing

            Else
                Dim item As ListViewItem

                item = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                Dim AReponse As Byte()

                AReponse = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)

                '------------------------------
                'Reponse cryptée
                '------------------------------
                'création et définition de la clé de chiffrement
                Dim key As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

                Dim crypteur1 As New System.Security.Cryptography.DESCryptoServiceProvider
                crypteur1.Key = key
                crypteur1.IV = key

                ' création du cryptage
                Dim encrypt1 As System.Security.Cryptography.ICryptoTransform = crypteur1.CreateEncryptor()

                'preparaton voodoo preliminaire
                Dim reponse1 As Byte()

                'cryptage de la reponse
                reponse1 = encrypt1.TransformFinalBlock(AReponse, 0, AReponse.Length)


                'remise au net
                ReponseCoder = Convert.ToBase64String(reponse1)
                item.SubItems.Add(ReponseCoder)


                '------------------------------
                '------------------------------
                'creation du second codeur
                Dim AReponseOk As Byte()

                AReponseOk = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)

                '------------------------------
                'ReponseOk cryptée
                '------------------------------
                'création et définition de la clé de chiffrement
                Dim key2 As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")

                Dim crypteur As New System.Security.Cryptography.DESCryptoServiceProvider
                crypteur.Key = key2
                crypteur.IV = key2

                ' création du cryptage
                Dim encrypt As System.Security.Cryptography.ICryptoTransform = crypteur.CreateEncryptor()

                'preparaton voodoo preliminaire
                Dim reponseOkBytes As Byte()

                'cryptage de la bonne reponse
                reponseOkBytes = encrypt.TransformFinalBlock(AReponseOk, 0, AReponseOk.Length)


                'remise au net
                ReponseOkCoder = Convert.ToBase64String(reponseOkBytes)
                item.SubItems.Add(ReponseOkCoder)


                '----------------------------------
                '----------------------------------


                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing

            End If

            DateDuJour.Text = (Date.Now)
            NomUtilisateur.Text = (Identification.Login.Text)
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

            ' The whole history file is rewritten from ListView1, as in BtnReponse_Click.
            Dim ecrivain As New System.IO.StreamWriter(textfile1)

            For Each ListItem As ListViewItem In ListView1.Items
                ecrivain.WriteLine(ListItem.Text & "|" & ListItem.SubItems(1).Text & "|" & ListItem.SubItems(2).Text & "|" & ListItem.SubItems(3).Text & "|" & ListItem.SubItems(4).Text & "|" & ListItem.SubItems(5).Text & "|" & ListItem.SubItems(6).Text & "|" & ListItem.SubItems(7).Text & "|" & ListItem.SubItems(8).Text & "|" & ListItem.SubItems(9).Text & "|" & ListItem.SubItems(10).Text & "|" & ListItem.SubItems(11).Text & "|" & ListItem.SubItems(12).Text & "|" & ListItem.SubItems(13).Text & "|" & ListItem.SubItems(14).Text)
            Next

            ecrivain.Close()
            ' This must stay after Reponse is cleared above, because that TextChanged event
            ' re-enables BtnReponse. BtnOperation is then opened for the next question.
            BtnReponse.Enabled = (False)
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse enables the submit button, including code clearing text that was not
    ''' empty. That is why the handlers disable BtnReponse only after clearing the field.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
