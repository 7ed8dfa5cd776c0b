Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class FC1DevoirTICN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 and Nombre2 show the generated operands, and Nombre1 is always Nombre2 times a whole
    ''' number from 0 to 19, so their quotient is exact.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReponseOk stays empty while a question is open and receives the expected answer only once
    ''' the pupil submits or the countdown reaches zero.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Each Tick lowers Chrono by one, so the number of seconds per unit depends on the timer's
    ''' Interval as configured on the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Chrono holds the remaining count as text, and the handlers subtract from it and compare it
    ''' with 0 through Visual Basic's implicit string-to-number conversion, so it must always hold a
    ''' numeric string.
    ''' </summary>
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
    ''' ListView1 is the history of graded attempts, one row of 15 columns per question, and its
    ''' whole content is written back to textfile1 after each attempt.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 is filled from Matiere.txt, and the load handler reads its fifth row's first
    ''' column as the subject.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ListView3 is filled from Lecon.txt, and the load handler reads its second row's fifth column
    ''' as the lesson.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ListView4 is filled from OptionResultat.txt, where row 0 gives the success observation,
    ''' points and allotted time in columns 0 to 2, and row 1 gives the failure observation and
    ''' points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 is the question bank filled from FQuestionTICN2.txt, where column 0 is the
    ''' question text shown in OperationFait and column 1 is the expected answer copied to
    ''' Tampon1Ok.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' i holds the index of the question row drawn from ListView5, and it is still 0 the first time
    ''' the load handler reads from ListView5.
    ''' </summary>
    Private i, d As Integer

    Private item4 As ListViewItem
    ''' <summary>
    ''' These hold the Base64 ciphertext of the pupil's answer and of the expected answer from the
    ''' most recent row added to ListView1.
    ''' </summary>
    Private reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Loads the five data files into their list views, reads the subject, lesson and allotted time
    ''' from them, then draws the first question and starts the countdown.
    ''' </summary>
    Private Sub FC1DevoirTICN2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'chemin de la base de données
        Me.Text = My.Application.Info.AssemblyName

        ' Each Fill call appends to its own list view, and the returned Boolean is ignored here,
        ' so a file that fails to open leaves its list empty and the Items(n) lookups further down
        ' then throw.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\FQuestionTICN2.txt", "|")

        '_______________________________________________________________________________________
        'Chargement des comboboxes
        'Les niveaux
        NiveauFait.Items.Add("2")
        ' "2" is the only level added, so Items(0) selects it.
        NiveauFait.Text = NiveauFait.Items(0)

        ' Hides the success and failure indicators and disables answering until a question is in
        ' place; the block after the draw then re-opens the answer box.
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

        ' Needs at least five rows in ListView2 and at least two rows in ListView3, the second
        ' with five or more columns; otherwise the indexer throws.
        MatiereFait.Text = ListView2.Items.Item(4).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(1).SubItems(4).Text

        ' With i still 0 this reads the first question row, and the random draw a few lines below
        ' replaces it.
        FQuestionTICN2 = ListView5.Items.Item(i)

        Timer1.Start()

        ' The countdown starts from the allotted time in column 2 of ListView4's first row, the
        ' same value later used to work out the time taken.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        ' Seeds the Rnd generator from the system timer, so each launch draws a different
        ' sequence.
        Randomize()

        'Nous allons générer les données du Devoir
        Dim Numéro2 As Integer = Int(20 * (Rnd() + 0))

        ' Gives 1 to 100; for example, Rnd 0.42 gives Int(42) + 1 = 43.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' The text is converted to a number for the product, so with the values above Nombre1
        ' becomes 43 × 7 = 301; when Numéro2 is 0, Nombre1 is 0.
        Nombre1.Text = Nombre2.Text * Numéro2

        i = ListView5.Items.Count
        ' Scales Rnd by the row count to get an index from 0 to Count - 1; for example, 12 rows
        ' and Rnd 0.9 give Int(10.8) = 10, while an empty bank gives 0 and the next line throws.
        i = Int(i * (Rnd() + 0))

        FQuestionTICN2 = ListView5.Items.Item(i)

        OperationFait.Text = FQuestionTICN2.SubItems(0).Text
        ' Tampon1Ok keeps the expected answer out of the pupil's view until it is copied into
        ' ReponseOk at grading time.
        Tampon1Ok.Text = FQuestionTICN2.SubItems(1).Text

        ' This second block overrides the first one: masquer is hidden, Reponse is enabled and
        ' Chrono is shown, so the form opens ready for an answer with the countdown visible.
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
    ''' Reads a delimited text file into ListView1, one row per line, and returns True when no
    ''' exception occurred; the four functions that follow do the same for ListView2 to ListView5.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String _
          = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional _
          ByVal sSeperator As String = "|") As Boolean

        Dim sData() As String
        Dim arData As New ArrayList
        Dim bReturn As Boolean = False
        Dim Item10 As ListViewItem
        Dim objReader As StreamReader

        Dim sLine As String = ""

        Try
            sLine = "" : Dim sSep() As Char
            ' An empty path falls back to textfile1; the optional default is only used when the
            ' caller omits the argument.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator is passed in, the pipe character is used.
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws here, the
            ' Catch swallows it, and the function returns False with the list unchanged.
            objReader = New StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then


                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; an empty line still adds a row holding one empty column.
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sSep = sSeperator.ToCharArray
                        ' Each pipe starts a new column, so "a|b|c" becomes the item text "a" with
                        ' sub-items "b" and "c".
                        sData = sLine.Split(sSep)
                        Item10 = New ListViewItem(sData)
                        ListView1.Items.Add(Item10)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            ' True is reached only when opening and reading all complete without an exception,
            ' including the case where the file exists but is empty.
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, feeding ListView2 and falling back to textfile2 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String _
          = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional _
          ByVal sSeperator As String = "|") As Boolean

        Dim sData() As String
        Dim arData As New ArrayList
        Dim bReturn As Boolean = False
        Dim Item10 As ListViewItem
        Dim objReader As StreamReader

        Dim sLine As String = ""

        Try
            sLine = "" : Dim sSep() As Char
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            ' A missing file throws here and is swallowed, so ListView2 stays empty and the
            ' function returns False.
            objReader = New StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then


                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sSep = sSeperator.ToCharArray
                        sData = sLine.Split(sSep)
                        Item10 = New ListViewItem(sData)
                        ListView2.Items.Add(Item10)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, feeding ListView3 and falling back to textfile3 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String _
          = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional _
          ByVal sSeperator As String = "|") As Boolean

        Dim sData() As String
        Dim arData As New ArrayList
        Dim bReturn As Boolean = False
        Dim Item10 As ListViewItem
        Dim objReader As StreamReader

        Dim sLine As String = ""

        Try
            sLine = "" : Dim sSep() As Char
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            objReader = New StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then


                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sSep = sSeperator.ToCharArray
                        sData = sLine.Split(sSep)
                        Item10 = New ListViewItem(sData)
                        ListView3.Items.Add(Item10)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, feeding ListView4, whose first two rows the grading code
    ''' relies on.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String _
         = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional _
         ByVal sSeperator As String = "|") As Boolean

        Dim sData() As String
        Dim arData As New ArrayList
        Dim bReturn As Boolean = False
        Dim Item10 As ListViewItem
        Dim objReader As StreamReader

        Dim sLine As String = ""

        Try
            sLine = "" : Dim sSep() As Char
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            objReader = New StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then


                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sSep = sSeperator.ToCharArray
                        sData = sLine.Split(sSep)
                        Item10 = New ListViewItem(sData)
                        ListView4.Items.Add(Item10)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, feeding the question bank ListView5 and falling back to
    ''' textfile5 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String _
         = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional _
         ByVal sSeperator As String = "|") As Boolean

        Dim sData() As String
        Dim arData As New ArrayList
        Dim bReturn As Boolean = False
        Dim Item10 As ListViewItem
        Dim objReader As StreamReader

        Dim sLine As String = ""

        Try
            sLine = "" : Dim sSep() As Char
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            objReader = New StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then


                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sSep = sSeperator.ToCharArray
                        sData = sLine.Split(sSep)
                        Item10 = New ListViewItem(sData)
                        ListView5.Items.Add(Item10)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok, fills the observation, points and time taken,
    ''' appends an encrypted history row to ListView1, clears the inputs and rewrites textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        ' The expected answer is revealed before comparing, and EnonceFait and ReponseEnonce keep
        ' copies of the two answers that are stored in the row.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        'Gestion des observations, des points, et des temps

        If Reponse.Text = Tampon1Ok.Text Then
            ' The comparison is an exact, case-sensitive text match with no trimming, so " 301" or
            ' "301 " does not match "301".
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

            ' Success takes the observation and points from ListView4 row 0.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text

            ' Time taken is the allotted time minus what remains on Chrono; for example, 60
            ' allotted and 45 remaining gives 15.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' This is the exact complement of the success test, so exactly one of the two blocks runs
        ' per click.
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

            ' Failure takes the observation and points from ListView4 row 1, while the time taken
            ' is still measured against row 0's allotted time.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text

            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        'Gestion du remplissage des données

        Dim item1 As ListViewItem

        ' Both branches build the same 15-column row: date, user, subject, lesson, level,
        ' question, the two encrypted answers, the two plain answers, observation, time, points,
        ' Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            item1 = ListView1.Items.Add(DateDuJour.Text)
            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)

            '________________________________ ____________________________________
            'Chiffrement
            'La réponse de la réponse 1
            Dim bufferMessage1() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            ' UTF-8 of this fixed string gives the 8 bytes DES needs for its key, and the same
            ' bytes also serve as the IV.
            Dim bufferkey1() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

            'Déclare le paramètre du cryptage DES
            Dim DESObjet1 As New DESCryptoServiceProvider()
            DESObjet1.Key = bufferkey1
            ' With the default CBC mode and PKCS7 padding, the ciphertext length is the input
            ' length rounded up to the next multiple of 8, so a 3-byte answer gives 8 bytes and 12
            ' Base64 characters, and an empty answer still gives one 8-byte block.
            DESObjet1.IV = bufferkey1

            'créer la transformation
            Dim transformation1 As ICryptoTransform = DESObjet1.CreateEncryptor()

            'créer un buffer pour recevoir le résultat cryptee 
            Dim bufferMessageCrypte1() As Byte = transformation1.TransformFinalBlock(bufferMessage1, 0, bufferMessage1.Length)
            ' Base64 keeps the ciphertext free of line breaks, so it fits in one pipe-delimited
            ' line of the saved file.
            Dim MessageCodee1 As String = Convert.ToBase64String(bufferMessageCrypte1)
            reponseCoder = MessageCodee1

            ' Column 6 holds the encrypted pupil answer and column 7 the encrypted expected
            ' answer, and decrypting them needs the same key and IV bytes.
            item1.SubItems.Add(reponseCoder)

            'La réponse ok de la réponse 1
            Dim bufferMessage2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim bufferkey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

            'Déclare le paramètre du cryptage DES
            Dim DESObjet2 As New DESCryptoServiceProvider()
            DESObjet2.Key = bufferkey2
            DESObjet2.IV = bufferkey2

            'créer la transformation
            Dim transformation2 As ICryptoTransform = DESObjet2.CreateEncryptor()

            'créer un buffer pour recevoir le résultat cryptee 
            Dim bufferMessageCrypte2() As Byte = transformation2.TransformFinalBlock(bufferMessage2, 0, bufferMessage2.Length)
            Dim MessageCodee2 As String = Convert.ToBase64String(bufferMessageCrypte2)
            reponseOkCoder = MessageCodee2

            item1.SubItems.Add(reponseOkCoder)
            '____________________________________________________________________

            item1.SubItems.Add(EnonceFait.Text)
            ' Columns 8 to 14 are added in the order the writer below emits them, so this order
            ' must stay in step with the WriteLine concatenation.
            item1.SubItems.Add(ReponseEnonce.Text)
            item1.SubItems.Add(Observation.Text)
            item1.SubItems.Add(Temps.Text)
            item1.SubItems.Add(Point.Text)
            item1.SubItems.Add(Reste.Text)
            item1.SubItems.Add(ResteOk.Text)

            item1 = Nothing
        Else

            Dim item2 As ListViewItem

            ' New rows go after the rows loaded at start-up, so the file keeps its earlier history
            ' in order.
            item2 = ListView1.Items.Add(DateDuJour.Text)
            item2.SubItems.Add(NomUtilisateur.Text)
            item2.SubItems.Add(MatiereFait.Text)
            item2.SubItems.Add(LessonFait.Text)
            item2.SubItems.Add(NiveauFait.Text)
            item2.SubItems.Add(OperationFait.Text)

            '____________________________________________________________________
            'Chiffrement
            'La réponse de la réponse 1
            Dim bufferMessage5() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim bufferkey5() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

            'Déclare le paramètre du cryptage DES
            Dim DESObjet5 As New DESCryptoServiceProvider()
            DESObjet5.Key = bufferkey5
            DESObjet5.IV = bufferkey5

            'créer la transformation
            Dim transformation5 As ICryptoTransform = DESObjet5.CreateEncryptor()

            'créer un buffer pour recevoir le résultat cryptee 
            Dim bufferMessageCrypte5() As Byte = transformation5.TransformFinalBlock(bufferMessage5, 0, bufferMessage5.Length)
            Dim MessageCodee5 As String = Convert.ToBase64String(bufferMessageCrypte5)
            reponseCoder = MessageCodee5

            item2.SubItems.Add(reponseCoder)

            'La réponse ok de la réponse 1
            Dim bufferMessage6() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim bufferkey6() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

            'Déclare le paramètre du cryptage DES
            Dim DESObjet6 As New DESCryptoServiceProvider()
            DESObjet6.Key = bufferkey6
            DESObjet6.IV = bufferkey6

            'créer la transformation
            Dim transformation6 As ICryptoTransform = DESObjet6.CreateEncryptor()

            'créer un buffer pour recevoir le résultat cryptee 
            Dim bufferMessageCrypte6() As Byte = transformation6.TransformFinalBlock(bufferMessage6, 0, bufferMessage6.Length)
            Dim MessageCodee6 As String = Convert.ToBase64String(bufferMessageCrypte6)
            reponseOkCoder = MessageCodee6

            item2.SubItems.Add(reponseOkCoder)
            '____________________________________________________________________


            item2.SubItems.Add(EnonceFait.Text)
            item2.SubItems.Add(ReponseEnonce.Text)
            item2.SubItems.Add(Observation.Text)
            item2.SubItems.Add(Temps.Text)
            item2.SubItems.Add(Point.Text)
            item2.SubItems.Add(Reste.Text)
            item2.SubItems.Add(ResteOk.Text)

            item2 = Nothing

        End If

        ' ICI on met le nouvel item de la list view à jour en enregistrant

        ' ICI le tableau est vidé.

        DateDuJour.Text = Date.Now

        ' The date is refreshed for the next row, and the user name is re-read from
        ' Identification.Login.
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing Reponse raises TextChanged, which enables BtnReponse again, so the disable at
        ' the end of this handler has to come after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening the writer this way overwrites textfile1 with the whole content of ListView1,
        ' including the rows read at start-up.
        Dim objWriter As New System.IO.StreamWriter(textfile1)

        For Each item3 As ListViewItem In ListView1.Items
            ' Reads sub-items 1 to 14, so every row, including any loaded from the file, must have
            ' at least 15 columns, or this line throws while the file is only partly written.
            objWriter.WriteLine(item3.Text & "|" & item3.SubItems(1).Text & "|" & item3.SubItems(2).Text & "|" & item3.SubItems(3).Text & "|" & item3.SubItems(4).Text & "|" & item3.SubItems(5).Text & "|" & item3.SubItems(6).Text & "|" & item3.SubItems(7).Text & "|" & item3.SubItems(8).Text & "|" & item3.SubItems(9).Text & "|" & item3.SubItems(10).Text & "|" & item3.SubItems(11).Text & "|" & item3.SubItems(12).Text & "|" & item3.SubItems(13).Text & "|" & item3.SubItems(14).Text)
        Next
        objWriter.Close()

        ' Grading happens once per question until BtnOperation draws the next one.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new question, resets the countdown and the indicators, and re-enables answering,
    ''' repeating the draw done at load.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click

        Timer1.Start()

        ' Restarting from the allotted time makes the time taken start from zero for each
        ' question.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        Randomize()

        'Nous allons générer les données du Devoir
        Dim Numéro2 As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Numéro2

        i = ListView5.Items.Count
        ' Uses the same 0 to Count - 1 scaling as at load, so the same question can be drawn twice
        ' in a row.
        i = Int(i * (Rnd() + 0))

        FQuestionTICN2 = ListView5.Items.Item(i)

        OperationFait.Text = FQuestionTICN2.SubItems(0).Text
        Tampon1Ok.Text = FQuestionTICN2.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but kept hidden by the line after next, so it only collects input if it
        ' is made visible.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ' Clearing Reponse after BtnReponse was disabled can raise TextChanged and enable
        ' BtnReponse again if Reponse still held text.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""


    End Sub

    ''' <summary>
    ''' Counts Chrono down by one per tick; at zero it grades the attempt as failed whatever was
    ''' typed, then stores and saves the row the same way as BtnReponse.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The subtraction converts the text to a number and back; for example, "15" becomes "14".
        Chrono.Text -= 1

        ' Only the exact value zero ends the question, and BtnReponse stops the timer first when
        ' the pupil answers in time.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' The expected answer is shown next to whatever was typed so far, and that partial
            ' text is what gets encrypted and stored.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True


            ' Running out of time always uses the failure observation and points from ListView4
            ' row 1.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text

            Point.Text = ListView4.Items.Item(1).SubItems(1).Text

            ' Chrono is 0 here, so the time taken equals the full allotted time; for example, 60 -
            ' 0 = 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row as BtnReponse, with the pupil's partial answer in
            ' column 6 and the expected answer in column 7.
            If ListView1.Items.Count = 0 Then

                Dim item3 As ListViewItem

                item3 = ListView1.Items.Add(DateDuJour.Text)
                item3.SubItems.Add(NomUtilisateur.Text)
                item3.SubItems.Add(MatiereFait.Text)
                item3.SubItems.Add(LessonFait.Text)
                item3.SubItems.Add(NiveauFait.Text)
                item3.SubItems.Add(OperationFait.Text)

                '____________________________________________________________________
                'Chiffrement
                'La réponse de la réponse 1
                Dim bufferMessage1() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim bufferkey1() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

                'Déclare le paramètre du cryptage DES
                Dim DESObjet1 As New DESCryptoServiceProvider()
                DESObjet1.Key = bufferkey1
                DESObjet1.IV = bufferkey1

                'créer la transformation
                Dim transformation1 As ICryptoTransform = DESObjet1.CreateEncryptor()

                'créer un buffer pour recevoir le résultat cryptee 
                Dim bufferMessageCrypte1() As Byte = transformation1.TransformFinalBlock(bufferMessage1, 0, bufferMessage1.Length)
                Dim MessageCodee1 As String = Convert.ToBase64String(bufferMessageCrypte1)
                reponseCoder = MessageCodee1

                item3.SubItems.Add(reponseCoder)

                'La réponse ok de la réponse 1
                Dim bufferMessage2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bufferkey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

                'Déclare le paramètre du cryptage DES
                Dim DESObjet2 As New DESCryptoServiceProvider()
                DESObjet2.Key = bufferkey2
                DESObjet2.IV = bufferkey2

                'créer la transformation
                Dim transformation2 As ICryptoTransform = DESObjet2.CreateEncryptor()

                'créer un buffer pour recevoir le résultat cryptee 
                Dim bufferMessageCrypte2() As Byte = transformation2.TransformFinalBlock(bufferMessage2, 0, bufferMessage2.Length)
                Dim MessageCodee2 As String = Convert.ToBase64String(bufferMessageCrypte2)
                reponseOkCoder = MessageCodee2

                item3.SubItems.Add(reponseOkCoder)
                '____________________________________________________________________

                item3.SubItems.Add(EnonceFait.Text)
                item3.SubItems.Add(ReponseEnonce.Text)
                item3.SubItems.Add(Observation.Text)
                item3.SubItems.Add(Temps.Text)
                item3.SubItems.Add(Point.Text)
                item3.SubItems.Add(Reste.Text)
                item3.SubItems.Add(ResteOk.Text)

                item3 = Nothing
            Else

                Dim item3 As ListViewItem

                item3 = ListView1.Items.Add(DateDuJour.Text)
                item3.SubItems.Add(NomUtilisateur.Text)
                item3.SubItems.Add(MatiereFait.Text)
                item3.SubItems.Add(LessonFait.Text)
                item3.SubItems.Add(NiveauFait.Text)
                item3.SubItems.Add(OperationFait.Text)

                '____________________________________________________________________
                'Chiffrement
                'La réponse de la réponse 1
                Dim bufferMessage1() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim bufferkey1() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

                'Déclare le paramètre du cryptage DES
                Dim DESObjet1 As New DESCryptoServiceProvider()
                DESObjet1.Key = bufferkey1
                DESObjet1.IV = bufferkey1

                'créer la transformation
                Dim transformation1 As ICryptoTransform = DESObjet1.CreateEncryptor()

                'créer un buffer pour recevoir le résultat cryptee 
                Dim bufferMessageCrypte1() As Byte = transformation1.TransformFinalBlock(bufferMessage1, 0, bufferMessage1.Length)
                Dim MessageCodee1 As String = Convert.ToBase64String(bufferMessageCrypte1)
                reponseCoder = MessageCodee1

                item3.SubItems.Add(reponseCoder)

                'La réponse ok de la réponse 1
                Dim bufferMessage2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bufferkey2() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123")

                'Déclare le paramètre du cryptage DES
                Dim DESObjet2 As New DESCryptoServiceProvider()
                DESObjet2.Key = bufferkey2
                DESObjet2.IV = bufferkey2

                'créer la transformation
                Dim transformation2 As ICryptoTransform = DESObjet2.CreateEncryptor()

                'créer un buffer pour recevoir le résultat cryptee 
                Dim bufferMessageCrypte2() As Byte = transformation2.TransformFinalBlock(bufferMessage2, 0, bufferMessage2.Length)
                Dim MessageCodee2 As String = Convert.ToBase64String(bufferMessageCrypte2)
                reponseOkCoder = MessageCodee2

                item3.SubItems.Add(reponseOkCoder)
                '____________________________________________________________________

                item3.SubItems.Add(EnonceFait.Text)
                item3.SubItems.Add(ReponseEnonce.Text)
                item3.SubItems.Add(Observation.Text)
                item3.SubItems.Add(Temps.Text)
                item3.SubItems.Add(Point.Text)
                item3.SubItems.Add(Reste.Text)
                item3.SubItems.Add(ResteOk.Text)

                item3 = Nothing

            End If

            ' ICI on met le nouvel item de la list view à jour en enregistrant

            ' ICI le tableau est vidé.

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

            ' Like the answer handler, this rewrites the whole of textfile1 from ListView1 on
            ' every timeout.
            Dim objWriter As New System.IO.StreamWriter(textfile1)

            For Each item2 As ListViewItem In ListView1.Items
                ' Same 15-field layout and the same requirement of at least 15 columns per row as
                ' the save in BtnReponse.
                objWriter.WriteLine(item2.Text & "|" & item2.SubItems(1).Text & "|" & item2.SubItems(2).Text & "|" & item2.SubItems(3).Text & "|" & item2.SubItems(4).Text & "|" & item2.SubItems(5).Text & "|" & item2.SubItems(6).Text & "|" & item2.SubItems(7).Text & "|" & item2.SubItems(8).Text & "|" & item2.SubItems(9).Text & "|" & item2.SubItems(10).Text & "|" & item2.SubItems(11).Text & "|" & item2.SubItems(12).Text & "|" & item2.SubItems(13).Text & "|" & item2.SubItems(14).Text)
            Next
            objWriter.Close()

            ' This runs after the fields are cleared so that the TextChanged raised by clearing
            ' Reponse cannot leave BtnReponse enabled, and BtnOperation is re-enabled so the next
            ' question can be drawn.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, whether typed or set by code, enables submission, which is why the
    ''' handlers disable BtnReponse only after clearing the field.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
