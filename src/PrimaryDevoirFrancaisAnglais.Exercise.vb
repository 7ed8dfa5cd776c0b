Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirFrancaisAnglais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the five lists and fixes the single level entry. It then starts the first question
    ''' straight away with the same steps as BtnOperation_Click, so the form opens with a running
    ''' countdown.
    ''' </summary>
    Private Sub PrimaryDevoirFrancaisAnglais_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName


        ' Each Fill_TreeView variant fills its own ListView. These files must provide the rows
        ' indexed below and in the answer handlers.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionFrancaisAnglais.txt", "|")

        NiveauFait.Items.Add("French-English translation")
        ' Selecting the only entry sets NiveauFait.Text, which each record saves as its level
        ' column.
        NiveauFait.Text = NiveauFait.Items.Item(0)

        ' The result indicators start hidden and are hidden again when the first question is drawn
        ' below.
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
        ' The subject comes from row 3, column 0 of Matiere.txt and the lesson from row 0, column
        ' 3 of Lecon.txt, so those rows and columns must exist.
        MatiereFait.Text = ListView2.Items.Item(3).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(0).SubItems(3).Text


        QuestionFrancaisAnglais = ListView5.Items.Item(i)
        ' The countdown starts from row 0, column 2 of OptionResultat.txt, and the timer handler
        ' counts Chrono down from there.
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        Randomize()
        ' Unite is 0..19 and Nombre2 is 1..100, so Nombre1 is a multiple of Nombre2 up to 1900.
        ' For example, Nombre2 42 with Unite 3 gives 126.
        Dim Unite As Integer = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Unite

        ' Int(Count * Rnd()) gives a row index from 0 to Count - 1. With no question rows, index 0
        ' throws.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionFrancaisAnglais = ListView5.Items.Item(i)

        ' A question row needs at least three '|' fields: columns 0 and 2 form the prompt, and
        ' column 1 is the expected answer.
        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text


        ' The expected answer waits in Tampon1Ok until the check or the timeout copies it into
        ' ReponseOk.
        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Answer entry opens, while new questions and level changes stay locked until a result is
        ' recorded.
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

#Region "------Charger list"
    ''' <summary>
    ''' Reads the file line by line into ListView1, splitting each line so the first field becomes
    ''' the item text and the others subitems. It also switches the list to details view with grid
    ''' lines and full-row selection. Rows are appended, never replaced.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim oItem As ListViewItem
        Dim ArrLine() As String
        Dim bOK As Boolean
        Dim sFileText As String
        Dim oStreamReader As StreamReader
        Dim ALData As New ArrayList
        Dim bExists As Boolean

        bOK = False
        Try
            sFileText = ""

            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' Any separator passed in is replaced, so lines are always split on '|'.
            sSeperator = "|"
            ' A missing file makes the StreamReader constructor throw, so the Catch returns False
            ' and the list stays unchanged.
            oStreamReader = New StreamReader(sPath)
            bExists = IO.File.Exists(sPath)

            If bExists Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                ' still adds a row holding one empty field.
                Do
                    sFileText = oStreamReader.ReadLine()
                    If Not sFileText Is Nothing Then
                        ArrLine = sFileText.Split(CChar(sSeperator))
                        oItem = New ListViewItem(ArrLine)
                        Me.ListView1.Items.Add(oItem)
                    End If
                Loop While Not sFileText Is Nothing

                oStreamReader.Close()
            End If
            ' True only after the whole file was read without an exception.
            bOK = True
        Catch Ex As Exception
        End Try

        Return bOK
    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView but into ListView2, falling back to textfile2. Load passes it
    ''' Matiere.txt.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim oItem As ListViewItem
        Dim ArrLine() As String
        Dim bOK As Boolean
        Dim sFileText As String
        Dim oStreamReader As StreamReader
        Dim ALData As New ArrayList
        Dim bExists As Boolean

        bOK = False
        Try
            sFileText = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            bExists = IO.File.Exists(sPath)

            If bExists Then
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True

                Do
                    sFileText = oStreamReader.ReadLine()
                    If Not sFileText Is Nothing Then
                        ArrLine = sFileText.Split(CChar(sSeperator))
                        oItem = New ListViewItem(ArrLine)
                        Me.ListView2.Items.Add(oItem)
                    End If
                Loop While Not sFileText Is Nothing

                oStreamReader.Close()
            End If
            bOK = True
        Catch Ex As Exception
        End Try

        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView3, falling back to textfile3. Load passes it Lecon.txt.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim oItem As ListViewItem
        Dim ArrLine() As String
        Dim bOK As Boolean
        Dim sFileText As String
        Dim oStreamReader As StreamReader
        Dim ALData As New ArrayList
        Dim bExists As Boolean

        bOK = False
        Try
            sFileText = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            bExists = IO.File.Exists(sPath)

            If bExists Then
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True

                Do
                    sFileText = oStreamReader.ReadLine()
                    If Not sFileText Is Nothing Then
                        ArrLine = sFileText.Split(CChar(sSeperator))
                        oItem = New ListViewItem(ArrLine)
                        Me.ListView3.Items.Add(oItem)
                    End If
                Loop While Not sFileText Is Nothing

                oStreamReader.Close()
            End If
            bOK = True
        Catch Ex As Exception
        End Try

        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView4, falling back to textfile4. Load passes it OptionResultat.txt,
    ''' whose row 0 supplies the success observation, points and countdown start, and whose row 1
    ''' supplies the failure observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim oItem As ListViewItem
        Dim ArrLine() As String
        Dim bOK As Boolean
        Dim sFileText As String
        Dim oStreamReader As StreamReader
        Dim ALData As New ArrayList
        Dim bExists As Boolean

        bOK = False
        Try
            sFileText = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            bExists = IO.File.Exists(sPath)

            If bExists Then
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True

                Do
                    sFileText = oStreamReader.ReadLine()
                    If Not sFileText Is Nothing Then
                        ArrLine = sFileText.Split(CChar(sSeperator))
                        oItem = New ListViewItem(ArrLine)
                        Me.ListView4.Items.Add(oItem)
                    End If
                Loop While Not sFileText Is Nothing

                oStreamReader.Close()
            End If
            bOK = True
        Catch Ex As Exception
        End Try

        Return bOK
    End Function
    ''' <summary>
    ''' Same reading into ListView5, falling back to textfile5. Load passes it
    ''' QuestionFrancaisAnglais.txt, the pool questions are drawn from.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim oItem As ListViewItem
        Dim ArrLine() As String
        Dim bOK As Boolean
        Dim sFileText As String
        Dim oStreamReader As StreamReader
        Dim ALData As New ArrayList
        Dim bExists As Boolean

        bOK = False
        Try
            sFileText = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            bExists = IO.File.Exists(sPath)

            If bExists Then
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True

                Do
                    sFileText = oStreamReader.ReadLine()
                    If Not sFileText Is Nothing Then
                        ArrLine = sFileText.Split(CChar(sSeperator))
                        oItem = New ListViewItem(ArrLine)
                        Me.ListView5.Items.Add(oItem)
                    End If
                Loop While Not sFileText Is Nothing

                oStreamReader.Close()
            End If
            bOK = True
        Catch Ex As Exception
        End Try

        Return bOK
    End Function
#End Region

    ''' <summary>
    ''' Checks the typed answer against the expected text and shows the outcome. It then appends a
    ''' 15-column record to ListView1 and rewrites the results file from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' ReponseOk is filled before the statements so that the correct statement shows the
        ' expected answer.
        ReponseOk.Text = Tampon1Ok.Text

        ' Both statements start from column 2 of the question row followed by ' = ', one ending
        ' with the typed answer and the other with the expected one.
        EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
        ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text

        ' The comparison is on the text itself, so any difference in spacing or punctuation counts
        ' as wrong. Whether case matters follows the project's Option Compare setting.
        If Reponse.Text = Tampon1Ok.Text Then

            'stoper le temps
            Timer1.Stop()

            'Affichage du resultat
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False

            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

            Nombre2.Visible = True

            'afficher le resultat
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            ' Row 0 of OptionResultat gives the success observation and points. Time used is the
            ' start value minus the remaining count; for example, 30 - 22 = 8.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' This test is the exact opposite of the one above, and neither text changes in between,
        ' so exactly one of the two blocks runs and the timer is stopped either way.
        If Reponse.Text <> Tampon1Ok.Text Then

            'stoper le temps
            Timer1.Stop()

            'afficher le resultat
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

            ' Row 1 gives the failure observation and points, and the time is computed as in the
            ' success block.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If


        'Remplir la liste et l'enregistrement des donnees 


        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            '------Codage

            Dim byteMot As Byte()
            Dim strKeyMot As String
            Dim keyArrayMot As Byte()
            Dim objDesMot As New DESCryptoServiceProvider
            Dim transformMot As ICryptoTransform

            Dim crypteMot As Byte()

            ' Uses DES with key and IV both set to the UTF-8 bytes of one fixed eight-character
            ' string, the 8 bytes DES requires. With the default CBC mode and PKCS7 padding, the
            ' result is Base64 of whole 8-byte blocks, and the same answer always encodes the same
            ' way.
            byteMot = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            strKeyMot = "abcde123"
            keyArrayMot = System.Text.Encoding.UTF8.GetBytes(strKeyMot)
            objDesMot.Key = keyArrayMot
            objDesMot.IV = keyArrayMot

            transformMot = objDesMot.CreateEncryptor()
            crypteMot = transformMot.TransformFinalBlock(byteMot, 0, byteMot.Length)

            reponseCoder = Convert.ToBase64String(crypteMot)

            item.SubItems.Add(reponseCoder)

            Dim byteMotOk As Byte()
            Dim strKeyMotOk As String
            Dim keyArrayMotOk As Byte()
            Dim objDesMotOk As New DESCryptoServiceProvider
            Dim transformMotOk As ICryptoTransform

            Dim crypteMotOk As Byte()

            ' The expected answer is encoded the same way, so the two stored columns are equal
            ' exactly when the texts were equal.
            byteMotOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            strKeyMotOk = "abcde123"
            keyArrayMotOk = System.Text.Encoding.UTF8.GetBytes(strKeyMotOk)
            objDesMotOk.Key = keyArrayMotOk
            objDesMotOk.IV = keyArrayMotOk

            transformMotOk = objDesMotOk.CreateEncryptor()
            crypteMotOk = transformMotOk.TransformFinalBlock(byteMotOk, 0, byteMotOk.Length)

            reponseOkCoder = Convert.ToBase64String(crypteMotOk)

            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill the last two columns, so each row reaches the 15 fields the
            ' file writer reads.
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

            '------Codage

            Dim byteMot As Byte()
            Dim strKeyMot As String
            Dim keyArrayMot As Byte()
            Dim objDesMot As New DESCryptoServiceProvider
            Dim transformMot As ICryptoTransform

            Dim crypteMot As Byte()

            byteMot = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            strKeyMot = "abcde123"
            keyArrayMot = System.Text.Encoding.UTF8.GetBytes(strKeyMot)
            objDesMot.Key = keyArrayMot
            objDesMot.IV = keyArrayMot

            transformMot = objDesMot.CreateEncryptor()
            crypteMot = transformMot.TransformFinalBlock(byteMot, 0, byteMot.Length)

            reponseCoder = Convert.ToBase64String(crypteMot)

            item.SubItems.Add(reponseCoder)

            Dim byteMotOk As Byte()
            Dim strKeyMotOk As String
            Dim keyArrayMotOk As Byte()
            Dim objDesMotOk As New DESCryptoServiceProvider
            Dim transformMotOk As ICryptoTransform

            Dim crypteMotOk As Byte()

            byteMotOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            strKeyMotOk = "abcde123"
            keyArrayMotOk = System.Text.Encoding.UTF8.GetBytes(strKeyMotOk)
            objDesMotOk.Key = keyArrayMotOk
            objDesMotOk.IV = keyArrayMotOk

            transformMotOk = objDesMotOk.CreateEncryptor()
            crypteMotOk = transformMotOk.TransformFinalBlock(byteMotOk, 0, byteMotOk.Length)

            reponseOkCoder = Convert.ToBase64String(crypteMotOk)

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

        ' Refreshes the date and user for the next record. The fields below are cleared only after
        ' the new row has copied their values.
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

        'Remplir la liste et l'enregistrement des donnees 
        Dim oStreamWriter As StreamWriter
        ' StreamWriter without append truncates the file, so the whole list, including rows loaded
        ' at start-up, is written back. Every row needs at least 15 columns or SubItems throws.
        oStreamWriter = New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            ' Fields are joined with '|', the separator the Fill_TreeView functions split on, so
            ' the file reloads into the same columns. A '|' inside any field would add a column on
            ' reload.
            oStreamWriter.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & _
                                    item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & _
                                    item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & _
                                    item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & _
                                    item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next

        oStreamWriter.Close()

        ' The check button stays disabled until the answer box changes again.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new question the way Load does. It restarts the countdown, picks a random row,
    ''' reopens answer entry and locks new questions and the level box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        'Declaration des variables

        Randomize()
        ' Same draw as in Load: Nombre1 is Nombre2 times a value from 0 to 19.
        Dim Unite As Integer = Int(20 * (Rnd() + 0))


        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Unite

        ' Picks a random row from 0 to Count - 1. An empty question list throws here.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionFrancaisAnglais = ListView5.Items.Item(i)

        OperationFait.Text = QuestionFrancaisAnglais.SubItems(0).Text + QuestionFrancaisAnglais.SubItems(2).Text

        Tampon1Ok.Text = QuestionFrancaisAnglais.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden, so it only adds its cleared text to the record.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True


        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub
    ''' <summary>
    ''' Counts Chrono down on each tick, converting its text by late binding for the subtraction and
    ''' the zero test. At zero the question is recorded as failed through row 1 of OptionResultat,
    ''' using the same record layout and file rewrite as BtnReponse_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ReponseOk.Text = Tampon1Ok.Text


            ' The statements are built here because the timeout bypasses BtnReponse_Click. Reponse
            ' holds whatever was typed so far, which may be empty.
            EnonceFait.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + Reponse.Text
            ReponseEnonce.Text = QuestionFrancaisAnglais.SubItems(2).Text + " = " + ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True


            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono has reached 0, so the time used equals the full start value.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            'Remplir la liste et l'enregistrement des donnees 


            If ListView1.Items.Count = 0 Then
                Dim item As ListViewItem
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                '------Codage

                Dim byteMot As Byte()
                Dim strKeyMot As String
                Dim keyArrayMot As Byte()
                Dim objDesMot As New DESCryptoServiceProvider
                Dim transformMot As ICryptoTransform

                Dim crypteMot As Byte()

                ' Same fixed-key DES and Base64 encoding as the answer handler. An empty answer
                ' still yields one padded 8-byte block.
                byteMot = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                strKeyMot = "abcde123"
                keyArrayMot = System.Text.Encoding.UTF8.GetBytes(strKeyMot)
                objDesMot.Key = keyArrayMot
                objDesMot.IV = keyArrayMot

                transformMot = objDesMot.CreateEncryptor()
                crypteMot = transformMot.TransformFinalBlock(byteMot, 0, byteMot.Length)

                reponseCoder = Convert.ToBase64String(crypteMot)

                item.SubItems.Add(reponseCoder)

                Dim byteMotOk As Byte()
                Dim strKeyMotOk As String
                Dim keyArrayMotOk As Byte()
                Dim objDesMotOk As New DESCryptoServiceProvider
                Dim transformMotOk As ICryptoTransform

                Dim crypteMotOk As Byte()

                byteMotOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                strKeyMotOk = "abcde123"
                keyArrayMotOk = System.Text.Encoding.UTF8.GetBytes(strKeyMotOk)
                objDesMotOk.Key = keyArrayMotOk
                objDesMotOk.IV = keyArrayMotOk

                transformMotOk = objDesMotOk.CreateEncryptor()
                crypteMotOk = transformMotOk.TransformFinalBlock(byteMotOk, 0, byteMotOk.Length)

                reponseOkCoder = Convert.ToBase64String(crypteMotOk)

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


                Dim item As ListViewItem
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                '------Codage

                Dim byteMot As Byte()
                Dim strKeyMot As String
                Dim keyArrayMot As Byte()
                Dim objDesMot As New DESCryptoServiceProvider
                Dim transformMot As ICryptoTransform

                Dim crypteMot As Byte()

                byteMot = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                strKeyMot = "abcde123"
                keyArrayMot = System.Text.Encoding.UTF8.GetBytes(strKeyMot)
                objDesMot.Key = keyArrayMot
                objDesMot.IV = keyArrayMot

                transformMot = objDesMot.CreateEncryptor()
                crypteMot = transformMot.TransformFinalBlock(byteMot, 0, byteMot.Length)

                reponseCoder = Convert.ToBase64String(crypteMot)

                item.SubItems.Add(reponseCoder)

                Dim byteMotOk As Byte()
                Dim strKeyMotOk As String
                Dim keyArrayMotOk As Byte()
                Dim objDesMotOk As New DESCryptoServiceProvider
                Dim transformMotOk As ICryptoTransform

                Dim crypteMotOk As Byte()

                byteMotOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                strKeyMotOk = "abcde123"
                keyArrayMotOk = System.Text.Encoding.UTF8.GetBytes(strKeyMotOk)
                objDesMotOk.Key = keyArrayMotOk
                objDesMotOk.IV = keyArrayMotOk

                transformMotOk = objDesMotOk.CreateEncryptor()
                crypteMotOk = transformMotOk.TransformFinalBlock(byteMotOk, 0, byteMotOk.Length)

                reponseOkCoder = Convert.ToBase64String(crypteMotOk)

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

            'Remplir la liste et l'enregistrement des donnees 
            Dim oStreamWriter As StreamWriter
            ' Rewrites the whole list as BtnReponse_Click does, truncating the previous file.
            oStreamWriter = New StreamWriter(textfile1)

            For Each item As ListViewItem In ListView1.Items
                oStreamWriter.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" &
                                        item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" &
                                        item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" &
                                        item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" &
                                        item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)


            Next

            oStreamWriter.Close()

            ' The new-question button is enabled here because this path skips the result blocks
            ' that enable it in BtnReponse_Click.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any text change enables the check button, so an answer can be checked as soon as something
    ''' is typed.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
