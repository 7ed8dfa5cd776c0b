Imports system.io
Imports system.security.cryptography.DESCryptoServiceProvider
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirAnglaisFrancais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the question row drawn from ListView5. It holds the Integer default of 0 until the
    ''' load handler draws a value.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Base64 text of the most recently encrypted typed answer and expected answer, overwritten
    ''' each time a result row is built.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    
    ''' <summary>
    ''' Loads five pipe-separated files into ListView1 to ListView5, fills the header fields and
    ''' starts the first question straight away, so round one does not wait for BtnOperation. The
    ''' loading must come first, because the later steps index into ListView2, ListView3, ListView4
    ''' and ListView5.
    ''' </summary>
    Private Sub PrimaireDevoirAnglaisFrancais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill_TreeView function swallows its own exceptions and returns False. The return
        ' values are not checked here, so a missing file leaves its list empty, and the indexed
        ' reads further down then throw.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt", "|")
        ' This form adds a single level and selects it, which is the text later logged in column 4
        ' of each result row.
        NiveauFait.Items.Add("Traduction Anglais-Français")
        NiveauFait.Text = NiveauFait.Items(0)
        '
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        '
        masquer.Visible = True
        BtnOperation.Enabled = False
        '
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        '
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from row 3, column 0 of ListView2, so that list needs at least four
        ' rows. The lesson comes from row 0, column 3 of ListView3.
        MatiereFait.Text = ListView2.Items.Item(3).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(0).SubItems(3).Text
        ' i is still 0 at this point, so this reads the first question row, and ListView5 must
        ' hold at least one row.
        QuestionAnglaisFrancais = ListView5.Items.Item(i)
        '
        ' Lancement du Chrono
        Timer1.Start()
        ' Row 0, column 2 of ListView4 is the countdown start value. Row 0 also holds the
        ' observation and points for a correct answer, and row 1 holds those used for a wrong
        ' answer or a timeout.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize() ' Initialisation du générateur de nombres aléatoires  
        ' Entier is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is a multiple of Nombre2; for
        ' example, Entier 5 and Nombre2 12 give 60.
        Dim Entier As Integer = Int(20 * (Rnd() + 0)) ' nombre aléatoire  
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1  'Positif différent de zero
        Nombre1.Text = CDbl(Nombre2.Text) * Entier
        '
        i = ListView5.Items.Count
        ' Int(count * Rnd()) picks 0 to count - 1. With 10 questions and Rnd = 0.45, i = Int(4.5)
        ' = 4, the fifth row.
        i = Int(i * (Rnd() + 0))
        QuestionAnglaisFrancais = ListView5.Items.Item(i)
        '
        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text & QuestionAnglaisFrancais.SubItems(1).Text
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text
        '
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        '
        masquer.Visible = False
        Reponse.Enabled = True
        '
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        '
        Chrono.Visible = True
        '
        NiveauFait.Enabled = False
        '
        Reste.Visible = False
        '
        ReponseOk.Text = ""
        Reponse.Text = ""
        '
    End Sub
    ' ListView 1
    '
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file line by line, splits each line on "|" and adds one ListViewItem per line,
        ' with the first field as the item text and the rest as subitems. It returns True only if
        ' no exception occurred.
        Dim strArr() As String
        Dim Dico As New ArrayList
        Dim bResult As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem
        Dim f As StreamReader
        Dim Strv As String = Nothing
        Try
            Strv = ""
            ' An empty path falls back to textfile1, and whatever separator is passed in is
            ' replaced by "|".
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"  'load textfile,seperated by |
            ' The reader is opened before the File.Exists test, so a missing file throws here. The
            ' empty Catch swallows it, and the function returns False with ListView1 unchanged.
            f = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Only the Nothing returned at end of file ends the loop, so a blank line still
                ' adds an item whose single field is empty.
                Do
                    Strv = f.ReadLine()
                    If Not (Strv Is Nothing) Then
                        strArr = Strv.Split(sSeperator)
                        lvItem = New System.Windows.Forms.ListViewItem(strArr)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop While Not (Strv Is Nothing)
                f.Close()
            End If
            '
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    '
    ' ListView 2
    '
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Works like Fill_TreeView but fills ListView2, falling back to textfile2 when the path is
        ' empty.
        Dim strArr() As String
        Dim Dico As New ArrayList
        Dim bResult As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem
        Dim f As StreamReader
        Dim Strv As String = Nothing
        Try
            Strv = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"  'load textfile,seperated by |
            f = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    Strv = f.ReadLine()
                    If Not (Strv Is Nothing) Then
                        strArr = Strv.Split(sSeperator)
                        lvItem = New System.Windows.Forms.ListViewItem(strArr)
                        ListView2.Items.Add(lvItem)
                    End If
                Loop While Not (Strv Is Nothing)
                f.Close()
            End If
            '
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult

    End Function
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Works like Fill_TreeView but fills ListView3, falling back to textfile3 when the path is
        ' empty.
        Dim strArr() As String
        Dim Dico As New ArrayList
        Dim bResult As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem
        Dim f As StreamReader
        Dim Strv As String = Nothing
        Try
            Strv = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"  'load textfile,seperated by |
            f = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    Strv = f.ReadLine()
                    If Not (Strv Is Nothing) Then
                        strArr = Strv.Split(sSeperator)
                        lvItem = New System.Windows.Forms.ListViewItem(strArr)
                        ListView3.Items.Add(lvItem)
                    End If
                Loop While Not (Strv Is Nothing)
                f.Close()
            End If
            '
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Works like Fill_TreeView but fills ListView4, falling back to textfile4. ListView4 needs
        ' at least two rows of three fields for the countdown, observation and points reads.
        Dim strArr() As String
        Dim Dico As New ArrayList
        Dim bResult As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem
        Dim f As StreamReader
        Dim Strv As String = Nothing
        Try
            Strv = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"  'load textfile,seperated by |
            f = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    Strv = f.ReadLine()
                    If Not (Strv Is Nothing) Then
                        strArr = Strv.Split(sSeperator)
                        lvItem = New System.Windows.Forms.ListViewItem(strArr)
                        ListView4.Items.Add(lvItem)
                    End If
                Loop While Not (Strv Is Nothing)
                f.Close()
            End If
            '
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Works like Fill_TreeView but fills ListView5, falling back to textfile5. Each question
        ' row needs at least three fields for the question and answer reads.
        Dim strArr() As String
        Dim Dico As New ArrayList
        Dim bResult As Boolean = False
        Dim lvItem As System.Windows.Forms.ListViewItem
        Dim f As StreamReader
        Dim Strv As String = Nothing
        Try
            Strv = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"  'load textfile,seperated by |
            f = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    Strv = f.ReadLine()
                    If Not (Strv Is Nothing) Then
                        strArr = Strv.Split(sSeperator)
                        lvItem = New System.Windows.Forms.ListViewItem(strArr)
                        ListView5.Items.Add(lvItem)
                    End If
                Loop While Not (Strv Is Nothing)
                f.Close()
            End If
            '
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Scores the typed answer against Tampon1Ok and stops the countdown. It then appends a
    ''' 15-column row to ListView1, rewrites textfile1 from that list and clears the fields for the
    ''' next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        '
        ReponseOk.Text = Tampon1Ok.Text
        ' Both sentences are built before the check, so they are logged whether the answer is
        ' right or wrong. Column 1 "X" and a typed "Y" give "X = Y".
        EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & Reponse.Text
        ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & ReponseOk.Text
        ' The two Ifs test opposite conditions on the same strings, so exactly one of them runs.
        ' The typed text is compared whole, with no trimming, so an extra space makes the answer
        ' wrong.
        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            '
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Nombre2.Visible = True
            '
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            '
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            '
            Reponse.Enabled = False
            '
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            '
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If
        If Not Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            '
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            '
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            '
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            '
            Reponse.Enabled = False
            '
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If
        '
        Dim strArr As ListViewItem
        '
        If ListView1.Items.Count = 0 Then
            With ListView1
                strArr = .Items.Add(DateDuJour.Text)
                strArr.SubItems.Add(NomUtilisateur.Text)
                strArr.SubItems.Add(MatiereFait.Text)
                strArr.SubItems.Add(LessonFait.Text)
                strArr.SubItems.Add(NiveauFait.Text)
                strArr.SubItems.Add(OperationFait.Text)
                '
                Dim MessageByte(), key(), keyByte(), KeyIV() As Byte
                Dim des, des2 As New DESCryptoServiceProvider
                Dim desEncrypt, desEncrypt2 As ICryptoTransform
                Dim MessageCripteByte(), MessageCripteByte2() As Byte
                '
                MessageByte = Encoding.UTF8.GetBytes(Reponse.Text)
                key = Encoding.UTF8.GetBytes("abcde123")
                des.Key = key
                des.IV = key
                desEncrypt = des.CreateEncryptor
                MessageCripteByte = desEncrypt.TransformFinalBlock(MessageByte, 0, MessageByte.Length)
                reponseCoder = Convert.ToBase64String(MessageCripteByte)
                strArr.SubItems.Add(reponseCoder)
                '
                keyByte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                KeyIV = Encoding.UTF8.GetBytes("abcde123")
                des2.Key = KeyIV
                des2.IV = KeyIV
                desEncrypt2 = des2.CreateEncryptor
                MessageCripteByte2 = desEncrypt2.TransformFinalBlock(keyByte, 0, keyByte.Length)
                reponseOkCoder = Convert.ToBase64String(MessageCripteByte2)
                strArr.SubItems.Add(reponseOkCoder)
                '
                strArr.SubItems.Add(EnonceFait.Text)
                strArr.SubItems.Add(ReponseEnonce.Text)
                strArr.SubItems.Add(Observation.Text)
                strArr.SubItems.Add(Temps.Text)
                strArr.SubItems.Add(Point.Text)
                strArr.SubItems.Add(Reste.Text)
                strArr.SubItems.Add(ResteOk.Text)
            End With
        Else
            With ListView1
                strArr = ListView1.Items.Add(DateDuJour.Text)
                strArr.SubItems.Add(NomUtilisateur.Text)
                strArr.SubItems.Add(MatiereFait.Text)
                strArr.SubItems.Add(LessonFait.Text)
                strArr.SubItems.Add(NiveauFait.Text)
                strArr.SubItems.Add(OperationFait.Text)
                '
                Dim MessageByte(), key(), keyByte(), KeyIV() As Byte
                Dim des, des2 As New DESCryptoServiceProvider
                Dim desEncrypt, desEncrypt2 As ICryptoTransform
                Dim MessageCripteByte(), MessageCripteByte2() As Byte
                '
                MessageByte = Encoding.UTF8.GetBytes(Reponse.Text)
                key = Encoding.UTF8.GetBytes("abcde123")
                des.Key = key
                des.IV = key
                desEncrypt = des.CreateEncryptor
                MessageCripteByte = desEncrypt.TransformFinalBlock(MessageByte, 0, MessageByte.Length)
                reponseCoder = Convert.ToBase64String(MessageCripteByte)
                strArr.SubItems.Add(reponseCoder)
                '
                keyByte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                KeyIV = Encoding.UTF8.GetBytes("abcde123")
                des2.Key = KeyIV
                des2.IV = KeyIV
                desEncrypt2 = des2.CreateEncryptor
                MessageCripteByte2 = desEncrypt2.TransformFinalBlock(keyByte, 0, keyByte.Length)
                reponseOkCoder = Convert.ToBase64String(MessageCripteByte2)
                strArr.SubItems.Add(reponseOkCoder)
                '
                strArr.SubItems.Add(EnonceFait.Text)
                strArr.SubItems.Add(ReponseEnonce.Text)
                strArr.SubItems.Add(Observation.Text)
                strArr.SubItems.Add(Temps.Text)
                strArr.SubItems.Add(Point.Text)
                strArr.SubItems.Add(Reste.Text)
                strArr.SubItems.Add(ResteOk.Text)
            End With
        End If
        '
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
        '
        Dim f = New StreamWriter(textfile1)
        For Each item1 As ListViewItem In ListView1.Items
            f.WriteLine(item1.Text & "|" & item1.SubItems(1).Text & "|" & item1.SubItems(2).Text & "|" & item1.SubItems(3).Text & "|" & item1.SubItems(4).Text & "|" & item1.SubItems(5).Text & "|" & item1.SubItems(6).Text & "|" & item1.SubItems(7).Text & "|" & item1.SubItems(8).Text & "|" & item1.SubItems(9).Text & "|" & item1.SubItems(10).Text & "|" & item1.SubItems(11).Text & "|" & item1.SubItems(12).Text & "|" & item1.SubItems(13).Text & "|" & item1.SubItems(14).Text)
        Next
        ' Close the file.
        f.Close()

        ' This is set last because clearing Reponse above can raise Reponse_TextChanged, which
        ' would enable the button again.
        BtnReponse.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts the next question the same way the load handler does, without reloading files or
    ''' resetting the header. This button is enabled again only after an answer is checked or the
    ''' time runs out.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Every question restarts Chrono from row 0, column 2 of ListView4.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        '
        Randomize() ' Initialisation du générateur de nombres aléatoires  
        Dim Entier As Integer = Int(20 * (Rnd() + 0)) ' nombre aléatoire  
        '
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1  'Positif différent de zero
        Nombre1.Text = CDbl(Nombre2.Text) * Entier
        '
        i = ListView5.Items.Count
        ' A fresh index is drawn on every click, so the same question can come up twice in a row.
        i = Int(i * (Rnd() + 0))
        QuestionAnglaisFrancais = ListView5.Items.Item(i)
        '
        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text & QuestionAnglaisFrancais.SubItems(1).Text
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text
        '
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        '
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        '
        Reste.Visible = False
        Chrono.Visible = True
        '
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
    ''' <summary>
    ''' Counts down one unit per tick. Reaching 0 records a miss with row 1 of ListView4, logs it
    ''' like a submitted answer and saves textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number and back. The start value must be a positive whole
        ' number for the countdown to ever equal 0.
        Chrono.Text = Chrono.Text - 1
        '
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' The sentences use whatever had been typed when time ran out, which may be empty.
            EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & ReponseOk.Text
            '
            ImageRater.Visible = True
            TempsFini.Visible = True
            '
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            '
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the start value, for example 45 - 0 = 45.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            Dim strArr As ListViewItem
            '
            If ListView1.Items.Count = 0 Then
                With ListView1
                    strArr = .Items.Add(DateDuJour.Text)
                    strArr.SubItems.Add(NomUtilisateur.Text)
                    strArr.SubItems.Add(MatiereFait.Text)
                    strArr.SubItems.Add(LessonFait.Text)
                    strArr.SubItems.Add(NiveauFait.Text)
                    strArr.SubItems.Add(OperationFait.Text)
                    '
                    Dim MessageByte(), key(), keyByte(), KeyIV() As Byte
                    Dim des, des2 As New DESCryptoServiceProvider
                    Dim desEncrypt, desEncrypt2 As ICryptoTransform
                    Dim MessageCripteByte(), MessageCripteByte2() As Byte
                    '
                    MessageByte = Encoding.UTF8.GetBytes(Reponse.Text)
                    key = Encoding.UTF8.GetBytes("abcde123")
                    des.Key = key
                    des.IV = key
                    desEncrypt = des.CreateEncryptor
                    MessageCripteByte = desEncrypt.TransformFinalBlock(MessageByte, 0, MessageByte.Length)
                    reponseCoder = Convert.ToBase64String(MessageCripteByte)
                    strArr.SubItems.Add(reponseCoder)
                    '
                    keyByte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    KeyIV = Encoding.UTF8.GetBytes("abcde123")
                    des2.Key = KeyIV
                    des2.IV = KeyIV
                    desEncrypt2 = des2.CreateEncryptor
                    MessageCripteByte2 = desEncrypt2.TransformFinalBlock(keyByte, 0, keyByte.Length)
                    reponseOkCoder = Convert.ToBase64String(MessageCripteByte2)
                    strArr.SubItems.Add(reponseOkCoder)
                    '
                    strArr.SubItems.Add(EnonceFait.Text)
                    strArr.SubItems.Add(ReponseEnonce.Text)
                    strArr.SubItems.Add(Observation.Text)
                    strArr.SubItems.Add(Temps.Text)
                    strArr.SubItems.Add(Point.Text)
                    strArr.SubItems.Add(Reste.Text)
                    strArr.SubItems.Add(ResteOk.Text)
                End With
            Else
                With ListView1
                    strArr = ListView1.Items.Add(DateDuJour.Text)
                    strArr.SubItems.Add(NomUtilisateur.Text)
                    strArr.SubItems.Add(MatiereFait.Text)
                    strArr.SubItems.Add(LessonFait.Text)
                    strArr.SubItems.Add(NiveauFait.Text)
                    strArr.SubItems.Add(OperationFait.Text)
                    '
                    Dim MessageByte(), key(), keyByte(), KeyIV() As Byte
                    Dim des, des2 As New DESCryptoServiceProvider
                    Dim desEncrypt, desEncrypt2 As ICryptoTransform
                    Dim MessageCripteByte(), MessageCripteByte2() As Byte
                    '
                    MessageByte = Encoding.UTF8.GetBytes(Reponse.Text)
                    key = Encoding.UTF8.GetBytes("abcde123")
                    des.Key = key
                    des.IV = key
                    desEncrypt = des.CreateEncryptor
                    MessageCripteByte = desEncrypt.TransformFinalBlock(MessageByte, 0, MessageByte.Length)
                    reponseCoder = Convert.ToBase64String(MessageCripteByte)
                    strArr.SubItems.Add(reponseCoder)
                    '
                    keyByte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    KeyIV = Encoding.UTF8.GetBytes("abcde123")
                    des2.Key = KeyIV
                    des2.IV = KeyIV
                    desEncrypt2 = des2.CreateEncryptor
                    MessageCripteByte2 = desEncrypt2.TransformFinalBlock(keyByte, 0, keyByte.Length)
                    reponseOkCoder = Convert.ToBase64String(MessageCripteByte2)
                    strArr.SubItems.Add(reponseOkCoder)
                    '
                    strArr.SubItems.Add(EnonceFait.Text)
                    strArr.SubItems.Add(ReponseEnonce.Text)
                    strArr.SubItems.Add(Observation.Text)
                    strArr.SubItems.Add(Temps.Text)
                    strArr.SubItems.Add(Point.Text)
                    strArr.SubItems.Add(Reste.Text)
                    strArr.SubItems.Add(ResteOk.Text)
                End With
            End If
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
            '
            Dim f = New StreamWriter(textfile1)
            For Each item1 As ListViewItem In ListView1.Items
                f.WriteLine(item1.Text & "|" & item1.SubItems(1).Text & "|" & item1.SubItems(2).Text & "|" & item1.SubItems(3).Text & "|" & item1.SubItems(4).Text & "|" & item1.SubItems(5).Text & "|" & item1.SubItems(6).Text & "|" & item1.SubItems(7).Text & "|" & item1.SubItems(8).Text & "|" & item1.SubItems(9).Text & "|" & item1.SubItems(10).Text & "|" & item1.SubItems(11).Text & "|" & item1.SubItems(12).Text & "|" & item1.SubItems(13).Text & "|" & item1.SubItems(14).Text)
            Next
            ' Close the file.
            f.Close()
            '
            BtnReponse.Enabled = False
            ' BtnReponse was disabled just above, after Reponse was cleared, since clearing it can
            ' raise Reponse_TextChanged. BtnOperation opens the next round.
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Enables the answer button on any change to Reponse, including changes made by code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
