Partial Public Class PrimaireDevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the current question row in ListView5. It is 0 until Load or BtnOperation_Click
    ''' draws a random row.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 text of the last encrypted typed answer and of the last encrypted expected answer.
    ''' Both are overwritten each time a record is built.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Loads the five pipe-separated files into ListView1 to ListView5, then reads fixed rows and
    ''' columns from them to fill the header fields and draw the first question. It also starts the
    ''' countdown. Each list it indexes below must hold the rows used, or the indexing throws and
    ''' the form stops loading part way.
    ''' </summary>
    Private Sub PrimaireDevoirCultureGeneraleN2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is the assembly name. The same assignment after each load keeps it
        ' unchanged.
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 holds the history of answered questions. Every answer or timeout appends a
        ' 15-column row to it and rewrites textfile1 with the whole list.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView2 supplies the subject label. Only row 5, column 0 is read below.
        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView3 supplies the lesson label, read from row 0, column 4.
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView4 holds the result rows. Row 0 is the success row (observation, points, time
        ' limit in column 2) and row 1 is the failure row.
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView5 is the question bank. Column 0 is the question text and column 1 is the
        ' expected answer.
        Call Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCultureGeneraleN2.txt")

        ' The level box gets the single item "2" and shows it. That text becomes the level column
        ' of each record.
        NiveauFait.Items.Add("2")
        NiveauFait.Text = NiveauFait.Items(0)

        ' Result pictures and texts start hidden and the buttons disabled. Most of this is set
        ' again once a question is drawn.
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

        ' The current date and time become the first column of the next record. They are refreshed
        ' after each record so the rows get distinct timestamps.
        DateDuJour.Text = CStr(System.DateTime.Now)
        NomUtilisateur.Text = Identification.Login.Text

        ' Needs at least six rows in ListView2.
        MatiereFait.Text = ListView2.Items.Item(5).SubItems.Item(0).Text

        ' Needs a first row with at least five columns in ListView3.
        LessonFait.Text = ListView3.Items.Item(0).SubItems.Item(4).Text

        ' i is still 0 here, so this takes the first question row. It needs a non-empty ListView5.
        ' The random pick below replaces it.
        QuestionCultureGeneraleN2 = ListView5.Items(i)
        ' Chrono is set to the time limit from ListView4 row 0, column 2. Timer1_Tick then counts
        ' it down by one per tick.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()
        ' Rnd returns a value in [0,1). So j is 0 to 19, Nombre2 is 1 to 100 and Nombre1 is their
        ' product. For example, Rnd values 0.5 and 0.42 give j = 10, Nombre2 = 43 and Nombre1 =
        ' 430.
        Dim j As Integer = Int(20 * Rnd())
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * j

        ' Int(Count * Rnd()) gives an index from 0 to Count - 1. For example, 12 questions and Rnd
        ' = 0.9 give Int(10.8) = 10.
        i = ListView5.Items.Count
        i = Int(i * Rnd())
        QuestionCultureGeneraleN2 = ListView5.Items(i)

        ' The question text is shown and also becomes the question column of the record. The
        ' expected answer is kept in Tampon1Ok for the comparison in BtnReponse_Click.
        OperationFait.Text = QuestionCultureGeneraleN2.SubItems.Item(0).Text
        Tampon1Ok.Text = QuestionCultureGeneraleN2.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        ' Only the answer box is enabled. BtnReponse stays disabled until Reponse_TextChanged sees
        ' the user type.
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
    ''' Reads a text file line by line and adds each line to ListView1 as one item, split on "|".
    ''' The first field is the item text and the rest are subitems. Returns True once the file has
    ''' been read through. Any exception leaves status False and is swallowed, and the caller does
    ''' not check the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aInfo As String()
        Dim aList As New ArrayList
        Dim status As Boolean = False

        Try
            Dim myLine As String = ""

            ' Len of an empty or Nothing string is 0, which equals Nothing for an Integer. An
            ' empty path therefore falls back to textfile1.
            If Len(sPath) = Nothing Then

                sPath = textfile1

            End If

            ' The separator argument is overwritten, so every line is always split on "|".
            sSeperator = "|"

            Dim file1 As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop. Empty lines still
                ' produce an item with one empty field.
                Do

                    myLine = file1.ReadLine
                    If Not myLine Is Nothing Then
                        aInfo = myLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(aInfo)
                        ListView1.Items.Add(lvi)
                    End If

                Loop Until myLine Is Nothing

                file1.Close()

            End If

            status = True

        Catch ex As Exception

        End Try

        Return status

    End Function


    ''' <summary>
    ''' Same reading loop as Fill_TreeView, filling ListView2, with textfile2 as the fallback for an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aInfo As String()
        Dim aList As New ArrayList
        Dim status As Boolean = False

        Try
            Dim myLine As String = ""

            If Len(sPath) = Nothing Then

                sPath = textfile2

            End If

            sSeperator = "|"

            Dim file2 As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do

                    myLine = file2.ReadLine
                    If Not myLine Is Nothing Then
                        aInfo = myLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(aInfo)
                        ListView2.Items.Add(lvi)
                    End If

                Loop Until myLine Is Nothing

                file2.Close()

            End If

            status = True

        Catch ex As Exception

        End Try

        Return status

    End Function

    ''' <summary>
    ''' Same reading loop as Fill_TreeView, filling ListView3, with textfile3 as the fallback for an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aInfo As String()
        Dim aList As New ArrayList
        Dim status As Boolean = False

        Try
            Dim myLine As String = ""

            If Len(sPath) = Nothing Then

                sPath = textfile3

            End If

            sSeperator = "|"

            Dim file3 As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do

                    myLine = file3.ReadLine
                    If Not myLine Is Nothing Then

                        aInfo = myLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(aInfo)
                        ListView3.Items.Add(lvi)

                    End If

                Loop Until myLine Is Nothing

                file3.Close()

            End If

            status = True

        Catch ex As Exception

        End Try

        Return status

    End Function


    ''' <summary>
    ''' Same reading loop as Fill_TreeView, filling ListView4, with textfile4 as the fallback for an
    ''' empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aInfo As String()
        Dim aList As New ArrayList
        Dim status As Boolean = False

        Try
            Dim myLine As String = ""

            If Len(sPath) = Nothing Then

                sPath = textfile4

            End If

            sSeperator = "|"

            Dim file4 As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do

                    myLine = file4.ReadLine
                    If Not myLine Is Nothing Then
                        aInfo = myLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(aInfo)
                        ListView4.Items.Add(lvi)
                    End If

                Loop Until myLine Is Nothing

                file4.Close()

            End If

            status = True

        Catch ex As Exception

        End Try

        Return status

    End Function

    ''' <summary>
    ''' Same reading loop as Fill_TreeView, filling ListView5, with textfile5 as the fallback for an
    ''' empty path. Each line must carry at least two fields, because the question pick reads
    ''' subitem 1.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aInfo As String()
        Dim aList As New ArrayList
        Dim status As Boolean = False

        Try
            Dim myLine As String = ""

            If Len(sPath) = Nothing Then

                sPath = textfile5

            End If

            sSeperator = "|"

            Dim file5 As New IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do

                    myLine = file5.ReadLine
                    If Not myLine Is Nothing Then
                        aInfo = myLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(aInfo)
                        ListView5.Items.Add(lvi)
                    End If

                Loop Until myLine Is Nothing

                file5.Close()

            End If

            status = True

        Catch ex As Exception

        End Try

        Return status

    End Function


    'Cryptage revient dans BtnreponseClick


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' ReponseOk receives the expected answer before grading. EnonceFait and ReponseEnonce keep
        ' plain copies of the typed and expected answers for the record.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text


        ' The typed text is compared with the expected answer as whole strings, with no trimming.
        ' The two If blocks are opposite conditions, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then

            ' Stopping the timer first keeps Chrono frozen at the value used for the elapsed time
            ' below.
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

            ' Re-enabling BtnOperation is what lets the user draw the next question.
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            ' A correct answer takes the observation and points from ListView4 row 0.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the limit minus what is left on Chrono. For example, a limit of 30
            ' answered with 12 left gives 18.
            Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))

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

            ' A wrong answer takes the observation and points from ListView4 row 1. The elapsed
            ' time still uses the limit from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))

        End If


        ' Cryptage de la question

        ''ListView1

        If ListView1.Items.Count = 0 Then

            ' The record has 15 columns: date, user, subject, lesson, level, question, encrypted
            ' typed answer, encrypted expected answer, plain typed answer, plain expected answer,
            ' observation, time, points, Reste and ResteOk. Both branches build it in this same
            ' order.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                'Codage de la reponse
                Dim tampon3Ok As Byte()
                ' The typed answer is encrypted with DES using the default CBC mode and PKCS7
                ' padding. The output is the input length rounded up to the next multiple of 8.
                ' For example, 5 bytes become 8 bytes, then 12 Base64 characters.
                tampon3Ok = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key3Ok As Byte()
                ' UTF-8 of the eight ASCII characters gives exactly the 8 bytes DES needs. The
                ' same bytes serve as key and IV, so any reader of these columns must use both.
                key3Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim CryptageDES3Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                CryptageDES3Ok.Key = key3Ok
                CryptageDES3Ok.IV = key3Ok
                Dim MonTransformationDES33Ok As System.Security.Cryptography.ICryptoTransform
                MonTransformationDES33Ok = CryptageDES3Ok.CreateEncryptor()
                Dim mytampon3Ok As Byte()
                mytampon3Ok = MonTransformationDES33Ok.TransformFinalBlock(tampon3Ok, 0, tampon3Ok.Length)

                ' Base64 output never contains "|", so this column cannot break the file's
                ' separator.
                reponseCoder = Convert.ToBase64String(mytampon3Ok)
                .SubItems.Add(reponseCoder)

                'Codage de la reponseOk
                Dim tampon33Ok As Byte()
                ' The expected answer is encrypted the same way, with the same key and IV.
                tampon33Ok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key33Ok As Byte()
                key33Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim CryptageDES33Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                CryptageDES33Ok.Key = key33Ok
                CryptageDES33Ok.IV = key33Ok
                Dim MonTransformationDES333Ok As System.Security.Cryptography.ICryptoTransform
                MonTransformationDES333Ok = CryptageDES33Ok.CreateEncryptor()
                Dim mytampon33Ok As Byte()
                mytampon33Ok = MonTransformationDES333Ok.TransformFinalBlock(tampon33Ok, 0, tampon33Ok.Length)

                reponseOkCoder = Convert.ToBase64String(mytampon33Ok)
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

            ' Builds the same 15-column row as the branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                'Codage de la reponse
                Dim tampon3Ok As Byte()
                ' Same encryption of the typed answer as above.
                tampon3Ok = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key3Ok As Byte()
                key3Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim CryptageDES3Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                CryptageDES3Ok.Key = key3Ok
                CryptageDES3Ok.IV = key3Ok
                Dim MonTransformationDES33Ok As System.Security.Cryptography.ICryptoTransform
                MonTransformationDES33Ok = CryptageDES3Ok.CreateEncryptor()
                Dim mytampon3Ok As Byte()
                mytampon3Ok = MonTransformationDES33Ok.TransformFinalBlock(tampon3Ok, 0, tampon3Ok.Length)

                reponseCoder = Convert.ToBase64String(mytampon3Ok)
                .SubItems.Add(reponseCoder)

                'Codage de la reponseOk
                Dim tampon33Ok As Byte()
                ' Same encryption of the expected answer as above.
                tampon33Ok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key33Ok As Byte()
                key33Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim CryptageDES33Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                CryptageDES33Ok.Key = key33Ok
                CryptageDES33Ok.IV = key33Ok
                Dim MonTransformationDES333Ok As System.Security.Cryptography.ICryptoTransform
                MonTransformationDES333Ok = CryptageDES33Ok.CreateEncryptor()
                Dim mytampon33Ok As Byte()
                mytampon33Ok = MonTransformationDES333Ok.TransformFinalBlock(tampon33Ok, 0, tampon33Ok.Length)

                reponseOkCoder = Convert.ToBase64String(mytampon33Ok)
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

        ' Fresh date and user values are set for the next record, and the per-question fields are
        ' cleared.
        DateDuJour.Text = CStr(System.DateTime.Now)
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse can raise Reponse_TextChanged, which enables BtnReponse. That is why
        ' the button is disabled only at the end of this method.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening the writer without append replaces textfile1 with every row currently in
        ' ListView1, including the rows loaded at start.
        Dim file1 As New System.IO.StreamWriter(textfile1)
        For Each item1 As ListViewItem In ListView1.Items

            ' Reads subitems 1 to 14, so every row in ListView1, including those loaded from the
            ' file, must have 15 columns or this throws.
            file1.WriteLine(item1.Text & "|" & item1.SubItems.Item(1).Text & "|" & item1.SubItems.Item(2).Text & "|" & item1.SubItems.Item(3).Text & "|" & item1.SubItems.Item(4).Text & "|" & item1.SubItems.Item(5).Text & "|" & item1.SubItems.Item(6).Text & "|" & item1.SubItems.Item(7).Text & "|" & item1.SubItems.Item(8).Text & "|" & item1.SubItems.Item(9).Text & "|" & item1.SubItems.Item(10).Text & "|" & item1.SubItems.Item(11).Text & "|" & item1.SubItems.Item(12).Text & "|" & item1.SubItems.Item(13).Text & "|" & item1.SubItems.Item(14).Text)

        Next
        file1.Close()

        BtnReponse.Enabled = False

    End Sub


    ''' <summary>
    ''' Draws the next question the same way Load does, restarts the countdown and resets the
    ''' display for a new answer.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' The countdown restarts from the full limit in ListView4 row 0, column 2.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        Randomize()
        ' Same random draw as in Load: j from 0 to 19 and Nombre2 from 1 to 100.
        Dim j As Integer = Int(20 * Rnd())
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * j

        ' Picks a random question index from 0 to Count - 1. It needs a non-empty ListView5.
        i = ListView5.Items.Count
        i = Int(i * Rnd())
        QuestionCultureGeneraleN2 = ListView5.Items(i)

        OperationFait.Text = QuestionCultureGeneraleN2.SubItems.Item(0).Text
        Tampon1Ok.Text = QuestionCultureGeneraleN2.SubItems(1).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        ' BtnOperation is disabled until the question is answered or time runs out, so only one
        ' question is open at a time.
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
    ''' Counts Chrono down by one per tick. When it reaches 0, the question is graded as a failure
    ''' and recorded exactly as a wrong answer in BtnReponse_Click would be.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and stored back as text.
        Chrono.Text -= 1

        ' The comparison converts the text to a number, so "0" matches.
        If Chrono.Text = 0 Then

            Timer1.Stop()
            ' The expected answer is shown and copied for the record, with whatever the user had
            ' typed so far as the given answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A timeout uses the failure row, ListView4 row 1. With Chrono at 0, the elapsed time
            ' equals the full limit.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CStr(CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text))


            ''ListView1

            If ListView1.Items.Count = 0 Then

                ' Builds the same 15-column row as in BtnReponse_Click.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)


                    'Codage de la reponse
                    Dim tampon3Ok As Byte()
                    ' Same DES encryption and Base64 encoding of the typed answer, with the fixed
                    ' key also used as IV.
                    tampon3Ok = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim key3Ok As Byte()
                    key3Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptageDES3Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                    CryptageDES3Ok.Key = key3Ok
                    CryptageDES3Ok.IV = key3Ok
                    Dim MonTransformationDES33Ok As System.Security.Cryptography.ICryptoTransform
                    MonTransformationDES33Ok = CryptageDES3Ok.CreateEncryptor()
                    Dim mytampon3Ok As Byte()
                    mytampon3Ok = MonTransformationDES33Ok.TransformFinalBlock(tampon3Ok, 0, tampon3Ok.Length)

                    reponseCoder = Convert.ToBase64String(mytampon3Ok)
                    .SubItems.Add(reponseCoder)

                    'Codage de la reponseOk
                    Dim tampon33Ok As Byte()
                    ' Same encryption of the expected answer.
                    tampon33Ok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key33Ok As Byte()
                    key33Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptageDES33Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                    CryptageDES33Ok.Key = key33Ok
                    CryptageDES33Ok.IV = key33Ok
                    Dim MonTransformationDES333Ok As System.Security.Cryptography.ICryptoTransform
                    MonTransformationDES333Ok = CryptageDES33Ok.CreateEncryptor()
                    Dim mytampon33Ok As Byte()
                    mytampon33Ok = MonTransformationDES333Ok.TransformFinalBlock(tampon33Ok, 0, tampon33Ok.Length)

                    reponseOkCoder = Convert.ToBase64String(mytampon33Ok)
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

                ' Builds the same 15-column row as the branch above.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    'Codage de la reponse
                    Dim tampon3Ok As Byte()
                    ' Same encryption of the typed answer as above.
                    tampon3Ok = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim key3Ok As Byte()
                    key3Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptageDES3Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                    CryptageDES3Ok.Key = key3Ok
                    CryptageDES3Ok.IV = key3Ok
                    Dim MonTransformationDES33Ok As System.Security.Cryptography.ICryptoTransform
                    MonTransformationDES33Ok = CryptageDES3Ok.CreateEncryptor()
                    Dim mytampon3Ok As Byte()
                    mytampon3Ok = MonTransformationDES33Ok.TransformFinalBlock(tampon3Ok, 0, tampon3Ok.Length)

                    reponseCoder = Convert.ToBase64String(mytampon3Ok)
                    .SubItems.Add(reponseCoder)

                    'Codage de la reponseOk
                    Dim tampon33Ok As Byte()
                    ' Same encryption of the expected answer as above.
                    tampon33Ok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key33Ok As Byte()
                    key33Ok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim CryptageDES33Ok As New System.Security.Cryptography.DESCryptoServiceProvider
                    CryptageDES33Ok.Key = key33Ok
                    CryptageDES33Ok.IV = key33Ok
                    Dim MonTransformationDES333Ok As System.Security.Cryptography.ICryptoTransform
                    MonTransformationDES333Ok = CryptageDES33Ok.CreateEncryptor()
                    Dim mytampon33Ok As Byte()
                    mytampon33Ok = MonTransformationDES333Ok.TransformFinalBlock(tampon33Ok, 0, tampon33Ok.Length)

                    reponseOkCoder = Convert.ToBase64String(mytampon33Ok)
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

            ' The next record gets a new timestamp and the question fields are cleared.
            DateDuJour.Text = CStr(System.DateTime.Now)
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

            ' Rewrites textfile1 with the whole history, overwriting the earlier content.
            Dim file1 As New System.IO.StreamWriter(textfile1)
            For Each item1 As ListViewItem In ListView1.Items

                ' Every row needs 15 columns, as in BtnReponse_Click.
                file1.WriteLine(item1.Text & "|" & item1.SubItems.Item(1).Text & "|" & item1.SubItems.Item(2).Text & "|" & item1.SubItems.Item(3).Text & "|" & item1.SubItems.Item(4).Text & "|" & item1.SubItems.Item(5).Text & "|" & item1.SubItems.Item(6).Text & "|" & item1.SubItems.Item(7).Text & "|" & item1.SubItems.Item(8).Text & "|" & item1.SubItems.Item(9).Text & "|" & item1.SubItems.Item(10).Text & "|" & item1.SubItems.Item(11).Text & "|" & item1.SubItems.Item(12).Text & "|" & item1.SubItems.Item(13).Text & "|" & item1.SubItems.Item(14).Text)

            Next
            file1.Close()


            ' Set after the fields are cleared, so it overrides any enabling by
            ' Reponse_TextChanged. BtnOperation then lets the user draw the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Any change to the answer text enables the submit button. The handlers that clear Reponse
    ''' therefore disable the button again afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
