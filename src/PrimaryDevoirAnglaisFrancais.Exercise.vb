Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class PrimaryDevoirAnglaisFrancais
    Inherits Form

#Region "----------------------CHARGEMENT QUESTIONNAIRE QCM-----------------------"
    ''' <summary>
    ''' Runs once when the form opens. The five list views are filled first because the later steps
    ''' read fixed rows and columns from them: row 3 of ListView2, row 0 of ListView3, row 0 of
    ''' ListView4 and a random row of ListView5. A file with too few rows or fields makes those
    ''' lookups throw. The method then draws the first question, starts the countdown and leaves
    ''' only the answer box enabled.
    ''' </summary>
    Private Sub PrimaryDevoirAnglaisFrancais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 receives the saved history rows; BtnReponse_Click and Timer1_Tick append to it
        ' and rewrite the whole list to textfile1, so every row loaded here needs at least fifteen
        ' fields for that rewrite.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Subject rows; the first field of row index 3 is read below.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Lesson rows; field 3 of the first row is read below.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Result settings: row 0 holds the success observation, the success points and the
        ' countdown start in column 2, and row 1 holds the failure observation and points.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Question bank: columns 0 and 1 joined form the displayed operation, column 1 is the
        ' phrase repeated in both statements, and column 2 is the expected answer.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt", "|")


        ''   CHARGEMENT NIVEAU

        NiveauFait.Items.Add("English-French translations")
        ' The level box has only the entry added just above, so index 0 selects it; its text is
        ' copied into field 4 of every saved row.
        NiveauFait.Text = NiveauFait.Items(0)

        ''  DESACTIVER LES IMAGES TEXTES DE REUSSITE
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ''   GESTION DES BOUTONS
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        '' DATE - HEURE - NIVEAU
        DateDuJour.Text = Date.Now

        ' Read from the Identification form's login box, so that box must already hold the user
        ' name when this form opens; it becomes field 1 of each row.
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from the first field of row index 3, so the subject file needs at
        ' least four lines.
        MatiereFait.Text = ListView2.Items(3).SubItems(0).Text
        ' The lesson comes from field 3 of the first lesson row, so that line needs at least four
        ' fields.
        LessonFait.Text = ListView3.Items(0).SubItems(3).Text
        '' NIVEAU FAIT 
        QuestionAnglaisFrancais = ListView5.Items(i)

        ''  CHRONO DEMARAGE
        Timer1.Start()

        ' Chrono shows the remaining count as text. Timer1_Tick decrements it, and the elapsed
        ' time is later computed as this start value minus what remains.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        '' NOMBRE DES OPERATIONS
        Randomize()

        ' Rnd returns a value in [0, 1), so this gives 0 to 19; adding 0 changes nothing.
        Dim RandomDecimal As Integer = Int(20 * (Rnd() + 0))

        '' LEVIER ENTRE ZERO ET CENT POUR LES UNITES
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' Nombre2 holds 1 to 100, and Nombre1 is Nombre2 times the factor, converted numerically.
        ' For example, Nombre2 = 37 with factor 4 gives 148, and factor 0 gives 0. Both are
        ' cleared after each saved answer.
        Nombre1.Text = Nombre2.Text * RandomDecimal

        '' LEVIER ENTRE UN DEBUT ET FIN POUR LES DECIMALES
        i = ListView5.Items.Count

        ' Because Rnd stays below 1, the index stays in 0 to Count - 1. With 50 questions and Rnd
        ' = 0.999, Int(49.95) = 49, the last row. An empty question list makes the lookup below
        ' throw.
        i = Int(i * (Rnd() + 0))

        ' This row stays in the shared field until the next draw. BtnReponse_Click and Timer1_Tick
        ' read its column 1 to build both statements.
        QuestionAnglaisFrancais = ListView5.Items(i)

        ''  OPERATION FAIT
        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text + QuestionAnglaisFrancais.SubItems(1).Text

        ' The expected answer is held in this label. The compare in BtnReponse_Click and the copy
        ' into ReponseOk on submit or timeout both read it from here.
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text


        ''  DESACTIVER LES IMAGES TEXTES DE REUSSITE
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' masquer was shown above and is hidden again now that a question is on screen.
        masquer.Visible = False

        '' ACTIVER LES BOUTONS
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        ' The answer button stays disabled until Reponse_TextChanged sees a change in the answer
        ' box.
        BtnReponse.Enabled = False

        '' ACTIVER LE CHRONO + IMPOSSIBILITE DE MODIFIER LE NIVEAU 
        Chrono.Visible = True
        ' The level cannot be changed while a countdown runs; both the answer path and the timeout
        ' path enable it again.
        NiveauFait.Enabled = False


        '' Reste
        Reste.Visible = False
        ReponseOk.Text = ""
        ' Clearing the answer box raises TextChanged only if it held text, so on a fresh form the
        ' answer button stays disabled.
        Reponse.Text = ""
    End Sub

#End Region
#Region "---------------LECTURE QUESTIONNAIRE CHARGER--------------------"
  
    ''' <summary>
    ''' Reads a pipe-separated text file line by line into ListView1, one ListViewItem per line,
    ''' whose Text is the first field and whose subitems are the remaining fields. Any exception
    ''' while opening or reading is caught by the empty Catch, and the method then returns False.
    ''' The form still loads in that case, with whatever rows were added before the exception.
    ''' Fill_TreeView2 to Fill_TreeView5 repeat these steps for ListView2 to ListView5.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitString As String() 'Array to store the splitted string in
        Dim thisParent As System.Windows.Forms.ListViewItem 'add to the list view
        Dim filedata As String
        Dim objReader As System.IO.StreamReader
        Dim arItems As New ArrayList 'ArrayList to keep track of parent nodes
        Dim bln As Boolean = False
        Try
            filedata = ""

            ' An empty path falls back to the textfile1 field; the optional default path applies
            ' only when the caller passes no argument.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every file is split on the pipe character
            ' whatever the caller passes.
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop. An empty line still yields one item with empty text.
                    filedata = objReader.ReadLine()
                    If Not filedata Is Nothing Then
                        'Split the line
                        SplitString = filedata.Split(sSeperator)


                        ' A line with fifteen pipe-separated fields gives Text plus fourteen
                        ' subitems, which is the width the save loop in BtnReponse_Click and
                        ' Timer1_Tick reads back.
                        thisParent = New System.Windows.Forms.ListViewItem(SplitString)

                        ListView1.Items.Add(thisParent)

                    End If
                Loop While Not filedata Is Nothing
                objReader.Close()
            End If
            ' Reached only when the read finished without an exception.
            bln = True
        Catch ex As Exception
        End Try
        Return bln
    End Function
    ''' <summary>
    ''' Same parsing as Fill_TreeView, into ListView2, falling back to textfile2 on an empty path.
    ''' The Load handler reads row index 3 of this list.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitString As String() 'Array to store the splitted string in
        Dim thisnode As System.Windows.Forms.ListViewItem
        Dim filedata As String
        Dim objReader As System.IO.StreamReader
        Dim arItems As New ArrayList 'ArrayList to keep track of parent nodes
        Dim bln As Boolean = False
        Try
            filedata = ""
            If Len(sPath) = 0 Then
                sPath = textfile2

            End If
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details

                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    filedata = objReader.ReadLine()
                    If Not filedata Is Nothing Then
                        'Split the line
                        SplitString = filedata.Split(sSeperator)


                        thisnode = New System.Windows.Forms.ListViewItem(SplitString)
                        ListView2.Items.Add(thisnode)

                    End If
                Loop While Not filedata Is Nothing
                objReader.Close()
            End If
            bln = True
        Catch ex As Exception
        End Try
        Return bln
    End Function
    ''' <summary>
    ''' Same parsing as Fill_TreeView, into ListView3, falling back to textfile3. The Load handler
    ''' reads field 3 of its first row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitString As String() 'Array to store the splitted string in
        Dim thisnode As System.Windows.Forms.ListViewItem
        Dim filedata As String
        Dim objReader As System.IO.StreamReader
        Dim arItems As New ArrayList 'ArrayList to keep track of parent nodes
        Dim bln As Boolean = False
        Try
            filedata = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details

                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    filedata = objReader.ReadLine()
                    If Not filedata Is Nothing Then
                        'Split the line
                        SplitString = filedata.Split(sSeperator)


                        thisnode = New System.Windows.Forms.ListViewItem(SplitString)
                        ListView3.Items.Add(thisnode)

                    End If
                Loop While Not filedata Is Nothing
                objReader.Close()
            End If
            bln = True
        Catch ex As Exception
        End Try
        Return bln
    End Function
    ''' <summary>
    ''' Same parsing as Fill_TreeView, into ListView4, falling back to textfile4. Rows 0 and 1 need
    ''' three fields each, and field 2 of row 0 must be numeric because it seeds the countdown and
    ''' is subtracted from.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitString As String() 'Array to store the splitted string in
        Dim thisnode As System.Windows.Forms.ListViewItem
        Dim filedata As String
        Dim objReader As System.IO.StreamReader
        Dim arItems As New ArrayList 'ArrayList to keep track of parent nodes
        Dim bln As Boolean = False
        Try
            filedata = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details

                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    filedata = objReader.ReadLine()
                    If Not filedata Is Nothing Then
                        'Split the line
                        SplitString = filedata.Split(sSeperator)


                        thisnode = New System.Windows.Forms.ListViewItem(SplitString)
                        ListView4.Items.Add(thisnode)

                    End If
                Loop While Not filedata Is Nothing
                objReader.Close()
            End If
            bln = True
        Catch ex As Exception
        End Try
        Return bln
    End Function
    ''' <summary>
    ''' Same parsing as Fill_TreeView, into ListView5, falling back to textfile5. Each line needs at
    ''' least three fields because columns 0 to 2 are read for the question and its answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SplitString As String() 'Array to store the splitted string in
        Dim thisnode As System.Windows.Forms.ListViewItem
        Dim filedata As String
        Dim objReader As System.IO.StreamReader
        Dim arItems As New ArrayList 'ArrayList to keep track of parent nodes
        Dim bln As Boolean = False
        Try
            filedata = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details

                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    filedata = objReader.ReadLine()
                    If Not filedata Is Nothing Then
                        'Split the line
                        SplitString = filedata.Split(sSeperator)


                        thisnode = New System.Windows.Forms.ListViewItem(SplitString)
                        ListView5.Items.Add(thisnode)

                    End If
                Loop While Not filedata Is Nothing
                objReader.Close()
            End If
            bln = True
        Catch ex As Exception
        End Try
        Return bln
    End Function

#End Region

#Region "----------------------------BOUTON-REPONSE-------------------------------"
    ''' <summary>
    ''' Checks the typed answer against the expected one and shows success or failure. It fills
    ''' observation, points and elapsed time from ListView4, then appends a fifteen-field row to
    ''' ListView1 with both answers encrypted. The whole history file is rewritten, and the fields
    ''' are cleared so BtnOperation_Click can draw the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ' The correct answer is revealed in ReponseOk before the compare so both statements below
        ' can quote it.
        ReponseOk.Text = Tampon1Ok.Text
        ' Joins the question phrase with the typed answer: phrase "house" and typed "maison" give
        ' "house = maison"; the next line does the same with the expected answer.
        EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text + " = " + Reponse.Text
        ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text + " = " + ReponseOk.Text

        ' Exact string equality, so case, accents and spaces must match ("Maison" is not
        ' "maison"). Each block stops Timer1 first, so a later tick cannot reach zero and save a
        ' second row for the same question.
        If Reponse.Text = Tampon1Ok.Text Then
            '' ARRET DU CHRONO + IMAGE REUSSITE
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            Reponse2.Enabled = False
            ' Nombre2 is shown again after a correct answer.
            Nombre2.Visible = True

            '' DESACTIVER LES IMAGES TEXTES DE REUSSITE
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            '' ACTIVER LES BOUTONS + DESACTIVER LE BOUTON CALCUL
            BtnOperation.Enabled = True

            ' The level box is unlocked again now that the round is over.
            NiveauFait.Enabled = True

            '' DETERMINER LA NOTE
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            ' Row 0 of ListView4 carries the success observation and points.
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the start value minus the remaining count, converted numerically:
            ' start 30 with 12 left gives 18.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' The two conditions are complementary, so exactly one of the two blocks runs on each
        ' click.
        If Reponse.Text <> Tampon1Ok.Text Then
            '' ARRET DU CHRONO + IMAGE ECHEC
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

            '' DESACTIVER LES IMAGES TEXTES DE REUSSITE
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            '' ACTIVER LES BOUTONS + DESACTIVER LE BOUTON CALCUL
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False

            '' DETERMINER LA NOTE
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            ' Row 1 of ListView4 carries the failure observation and points; the elapsed time
            ' still uses the start value from row 0.
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        ' Both branches build the same row. Its field order must match the fifteen fields written
        ' by the save loop below and read back by Fill_TreeView on the next start.
        If ListView1.Items.Count = 0 Then

            ' Add returns the new item, whose Text (the date) is field 0; each SubItems.Add below
            ' appends the next field in order, so user is 1, subject 2, lesson 3, level 4 and
            ' operation 5.
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            ' The typed answer is UTF-8 encoded, encrypted with DES using the same fixed
            ' eight-byte value as both key and IV, and stored as Base64 in field 6. DES requires
            ' exactly eight key bytes, which the eight ASCII characters supply.
            Dim codedToBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim desCryptoService As New DESCryptoServiceProvider()
            desCryptoService.Key = key
            desCryptoService.IV = key

            Dim encryptor As ICryptoTransform = desCryptoService.CreateEncryptor()
            ' TransformFinalBlock pads to the 8-byte block size with the provider's default PKCS7
            ' padding. An empty answer still gives one 8-byte block (12 Base64 characters), and an
            ' 8-byte answer gives 16 bytes (24 characters). With key and IV fixed, equal answers
            ' always produce equal text.
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(codedToBytes, 0, codedToBytes.Length)

            ' reponseCoder is a shared field holding the last encoded answer; Timer1_Tick sets it
            ' too.
            reponseCoder = System.Convert.ToBase64String(encrypted)
            item.SubItems.Add(reponseCoder)

            ' The expected answer is encoded the same way and stored in field 7.
            Dim codedToBytes2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim desCryptoService2 As New DESCryptoServiceProvider()
            desCryptoService2.Key = key2
            desCryptoService2.IV = key2

            Dim encryptor2 As ICryptoTransform = desCryptoService2.CreateEncryptor()
            Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(codedToBytes2, 0, codedToBytes2.Length)

            reponseOkCoder = System.Convert.ToBase64String(encrypted2)
            item.SubItems.Add(reponseOkCoder)

            ' Fields 8 to 14 follow: the typed statement, the correct statement, observation,
            ' elapsed time, points, then the Reste and ResteOk texts.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing

        Else

            ' Same row layout and encryption as the branch above.
            Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim codedToBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim desCryptoService As New DESCryptoServiceProvider()
            desCryptoService.Key = key
            desCryptoService.IV = key

            Dim encryptor As ICryptoTransform = desCryptoService.CreateEncryptor()
            Dim encrypted As Byte() = encryptor.TransformFinalBlock(codedToBytes, 0, codedToBytes.Length)

            reponseCoder = System.Convert.ToBase64String(encrypted)
            item.SubItems.Add(reponseCoder)

            Dim codedToBytes2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim desCryptoService2 As New DESCryptoServiceProvider()
            desCryptoService2.Key = key2
            desCryptoService2.IV = key2

            Dim encryptor2 As ICryptoTransform = desCryptoService2.CreateEncryptor()
            Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(codedToBytes2, 0, codedToBytes2.Length)

            reponseOkCoder = System.Convert.ToBase64String(encrypted2)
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

        ' Refreshes the timestamp for the next row, since this row was saved with the previous
        ' value.
        DateDuJour.Text = Date.Now ' enregistre + incremente item1 ************
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing Reponse raises TextChanged when it held text, which re-enables BtnReponse
        ' through Reponse_TextChanged. The disable at the end of this method must stay after this
        ' line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        '' NOUVEAU ITEM
        Dim objWriter As New System.IO.StreamWriter(textfile1)


        ' The writer opens textfile1 for overwrite, so the whole list (loaded rows plus new ones)
        ' is written back each time as one pipe-joined line of fields 0 to 14 per row. A loaded
        ' row with fewer than fifteen fields makes SubItems(14) throw here.
        For Each item3 As ListViewItem In ListView1.Items ' tree format arborescense 
            objWriter.WriteLine(item3.Text + "|" + item3.SubItems(1).Text + "|" + item3.SubItems(2).Text + "|" + _
                               item3.SubItems(3).Text + "|" + item3.SubItems(4).Text + "|" + item3.SubItems(5).Text + "|" + _
                               item3.SubItems(6).Text + "|" + item3.SubItems(7).Text + "|" + item3.SubItems(8).Text + "|" + _
                               item3.SubItems(9).Text + "|" + item3.SubItems(10).Text + "|" + item3.SubItems(11).Text + "|" + item3.SubItems(12).Text + "|" + _
                               item3.SubItems(13).Text + "|" + item3.SubItems(14).Text)
        Next

        ' Closing flushes the buffered lines to the file.
        objWriter.Close()


        ''   Désactive le bouton sous certaines force de réalisation.
        BtnReponse.Enabled = False

    End Sub


#End Region

#Region "====================================================================="
    ''' <summary>
    ''' Draws the next question after an answer or a timeout. It restarts the countdown from row 0
    ''' of ListView4, picks a random row of ListView5 as the Load handler does, hides the result
    ''' images and enables only the answer box. BtnOperation becomes enabled only once a result has
    ''' been recorded, so this runs between rounds.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        '' ACTIVER LE CHRONO
        Timer1.Start()
        '' prendre le temps dus chrono
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ''    NOMBRE AUTOMATIQUE
        Randomize()


        ' Gives 0 to 19, as in the Load handler.
        Dim RandomDecimal As Integer = Int(20 * (Rnd() + 0))

        '' LEVIER ENTRE ZERO ET CENT POUR LES UNITES
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' Example: Nombre2 = 5 with factor 19 gives 95.
        Nombre1.Text = Nombre2.Text * RandomDecimal

        '' LEVIER ENTRE UN DEBUT ET FIN POUR LES DECIMALES
        i = ListView5.Items.Count

        ' Index range 0 to Count - 1; an empty question list makes the lookup below throw.
        i = Int(i * (Rnd() + 0))

        QuestionAnglaisFrancais = ListView5.Items(i)
        ''  OPERATION FAIT
        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text + QuestionAnglaisFrancais.SubItems(1).Text

        ' The expected answer for the compare in BtnReponse_Click.
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text

        ''  DESACTIVER LES IMAGES TEXTES DE REUSSITE
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False


        '' DESACTIVER LES BOUTONS
        BtnOperation.Enabled = False
        ' Stays disabled until Reponse_TextChanged sees a change in the answer box.
        BtnReponse.Enabled = False

        '' GESTION DES BOUTONS SOUS CERTAINS CONDITION
        Reponse.Enabled = True
        ' Reste accepts input again but is hidden just below.
        Reste.Enabled = True
        NiveauFait.Enabled = False

        '' Reste effacer
        Reste.Visible = False
        Chrono.Visible = True 'affiche le chrono

        ReponseOk.Text = ""
        Reponse.Text = ""
        ' Clearing here happens after the answer box was already emptied by the previous save, so
        ' it normally raises no TextChanged.
        Reste.Text = ""

    End Sub

#End Region

#Region "---------------------CHRONODERERATEUR--------------------"
    ''' <summary>
    ''' Counts the displayed value down by one per tick. On reaching zero it records the question as
    ''' failed, using the same fifteen-field row and the same encryption as BtnReponse_Click. It
    ''' then rewrites the history file and enables BtnOperation for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text; a non-numeric
        ' value throws here.
        Chrono.Text -= 1

        ' Only the value 0 ends the round, and the timer is stopped at once so no further tick
        ' takes it below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()


            ' The expected answer is shown, and whatever is in the answer box, possibly empty,
            ' becomes the recorded answer.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text + " = " + Reponse.Text
            ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text + " = " + ReponseOk.Text

            '' IMAGE FAIT RETRANSMETTRE
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            '' DETERMINER LA NOTE

            NiveauFait.Enabled = True

            ' A timeout always uses the failure values from row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the elapsed time equals the full start value, e.g. 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            ' Same branch structure and field order 0 to 14 as in BtnReponse_Click.
            If ListView1.Items.Count = 0 Then

                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                ' Both answers are encrypted with the same key, IV and Base64 step as in
                ' BtnReponse_Click, into fields 6 and 7.
                Dim codedToBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCryptoService As New DESCryptoServiceProvider()
                desCryptoService.Key = key
                desCryptoService.IV = key

                Dim encryptor As ICryptoTransform = desCryptoService.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(codedToBytes, 0, codedToBytes.Length)

                reponseCoder = System.Convert.ToBase64String(encrypted)
                item.SubItems.Add(reponseCoder)

                Dim codedToBytes2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCryptoService2 As New DESCryptoServiceProvider()
                desCryptoService2.Key = key2
                desCryptoService2.IV = key2

                Dim encryptor2 As ICryptoTransform = desCryptoService2.CreateEncryptor()
                Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(codedToBytes2, 0, codedToBytes2.Length)

                reponseOkCoder = System.Convert.ToBase64String(encrypted2)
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

                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                Dim codedToBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCryptoService As New DESCryptoServiceProvider()
                desCryptoService.Key = key
                desCryptoService.IV = key

                Dim encryptor As ICryptoTransform = desCryptoService.CreateEncryptor()
                Dim encrypted As Byte() = encryptor.TransformFinalBlock(codedToBytes, 0, codedToBytes.Length)

                reponseCoder = System.Convert.ToBase64String(encrypted)
                item.SubItems.Add(reponseCoder)

                Dim codedToBytes2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim desCryptoService2 As New DESCryptoServiceProvider()
                desCryptoService2.Key = key2
                desCryptoService2.IV = key2

                Dim encryptor2 As ICryptoTransform = desCryptoService2.CreateEncryptor()
                Dim encrypted2 As Byte() = encryptor2.TransformFinalBlock(codedToBytes2, 0, codedToBytes2.Length)

                reponseOkCoder = System.Convert.ToBase64String(encrypted2)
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
            ' Refreshes the timestamp for the next row.
            DateDuJour.Text = Date.Now ' enregistre + incremente item1 ************
            NomUtilisateur.Text = Identification.Login.Text

            OperationFait.Text = ""
            ' Clearing Reponse can re-enable BtnReponse through Reponse_TextChanged, so the
            ' disable below must stay after this.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            Dim objWriter As New System.IO.StreamWriter(textfile1)


            ' Overwrites textfile1 with every row of ListView1, exactly as in BtnReponse_Click.
            For Each item3 As ListViewItem In ListView1.Items ' tree format arborescense 
                objWriter.WriteLine(item3.Text + "|" + item3.SubItems(1).Text + "|" + item3.SubItems(2).Text + "|" + _
                                   item3.SubItems(3).Text + "|" + item3.SubItems(4).Text + "|" + item3.SubItems(5).Text + "|" + _
                                   item3.SubItems(6).Text + "|" + item3.SubItems(7).Text + "|" + item3.SubItems(8).Text + "|" + _
                                   item3.SubItems(9).Text + "|" + item3.SubItems(10).Text + "|" + item3.SubItems(11).Text + "|" + item3.SubItems(12).Text + "|" + _
                                   item3.SubItems(13).Text + "|" + item3.SubItems(14).Text)
            Next

            objWriter.Close()


            ''   Désactive le bouton sous certaines force de réalisation.
            BtnReponse.Enabled = False
            ' Enabled here because this path has no earlier success or failure block that would
            ' enable it.
            BtnOperation.Enabled = True

        End If

    End Sub
#End Region

#Region "=============================VARIABLE MODIFICATION ReponseOK==================================================="
    ''' <summary>
    ''' Any change to the answer box, including clears made by code, enables the answer button,
    ''' which is why the methods that clear the box disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

#End Region
End Class
