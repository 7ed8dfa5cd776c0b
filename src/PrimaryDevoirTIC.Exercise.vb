Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirTIC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Index of the current question row in ListView5, picked at random in the range 0 to row count
    ''' minus 1 before each question is shown.
    ''' </summary>
    Dim i As Integer
    Dim d As Integer
    Dim item4 As ListViewItem

    ''' <summary>
    ''' Base64 text of the DES-encrypted user answer from the most recent recorded attempt; it is
    ''' stored as column 6 of the history row.
    ''' </summary>
    Private reponseCoder As String
    ''' <summary>
    ''' Base64 text of the DES-encrypted expected answer from the most recent recorded attempt; it
    ''' is stored as column 7 of the history row.
    ''' </summary>
    Private reponseOkCoder As String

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
    ''' <summary>
    ''' Countdown value kept as text; Timer1_Tick subtracts 1 per tick and VB converts between
    ''' string and number on each step.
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
    ''' Attempt history with one row per recorded answer or timeout and 15 columns (0 to 14),
    ''' rewritten in full to textfile1 each time a row is added.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Result options: row 0 holds the observation, points and time limit for a right answer; row 1
    ''' holds the observation and points for a wrong answer or a timeout.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question bank: column 0 is the question text shown in OperationFait, and column 1 is the
    ''' expected answer copied into Tampon1Ok.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Loads the five data files, fills the header labels from fixed rows and columns, then draws
    ''' the first random question and starts the countdown, leaving only the answer box enabled.
    ''' </summary>
    Private Sub PrimaryDevoirTIC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill_TreeView call loads one pipe-separated file into its own ListView. The success
        ' flag is not checked, so the fixed-index reads below need every file to have loaded with
        ' enough rows.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionTIC.txt", "|")


        ' The level list gets the single entry "1", which is then selected.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = NiveauFait.Items.Item(0)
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


        ' Assigning DateTime.Now to Text converts it to a string using the current culture; the
        ' same string becomes column 0 of the history row.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is read from row 4, column 0 of the subjects file, so that file must have at
        ' least five lines.
        MatiereFait.Text = ListView2.Items(4).SubItems(0).Text

        ' The lesson is read from row 1, column 4, so the lessons file needs at least two lines
        ' and the second needs at least five fields.
        LessonFait.Text = ListView3.Items(1).SubItems(4).Text
        ' At this point i still has its default of 0, so this read needs ListView5 to hold at
        ' least one question; the random pick below replaces it.
        PrimaryQuestionTIC = ListView5.Items.Item(i)
        Timer1.Start()
        ' The countdown starts from row 0, column 2 of the options file. The answer and timeout
        ' handlers later subtract the remaining count from the same cell to get the time used.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        ' Int(20 * Rnd()) gives a whole number from 0 to 19; for example, Rnd = 0.37 gives 7.
        Dim a As Integer = Int(20 * (Rnd() + 0.0F))
        Nombre2.Text = (Int(100 * (Rnd() + 0.0F)) + 1)
        ' Nombre1 is a multiple of Nombre2: with Nombre2 = 12 and a = 7 it becomes 84, and with a
        ' = 0 it becomes 0.
        Nombre1.Text = CDbl(Nombre2.Text) * a

        i = ListView5.Items.Count
        ' Rnd is below 1, so the index stays in 0 to Count - 1; with 10 questions and Rnd = 0.57
        ' it becomes 5. With no questions it is 0, and the Item read below throws.
        i = Int(i * (Rnd() + 0.0F))

        PrimaryQuestionTIC = ListView5.Items.Item(i)
        OperationFait.Text = PrimaryQuestionTIC.SubItems(0).Text

        ' Tampon1Ok keeps the expected answer that BtnReponse_Click and Timer1_Tick compare
        ' against and record.
        Tampon1Ok.Text = PrimaryQuestionTIC.SubItems(1).Text

        ' This second pass over the same controls leaves the form ready for input: the answer box
        ' is enabled, the countdown is shown, and the level and next-question controls are locked
        ' until the attempt ends.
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
        ' Clearing an already empty box raises no TextChanged, so BtnReponse stays disabled until
        ' the user types.
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Reads a text file line by line and adds one ListViewItem per line to ListView1. The first
    ''' pipe-separated field becomes the item text and the rest become subitems, so "a|b|c" gives
    ''' text "a" with subitems "b" and "c". Returns True when reading completes; any exception is
    ''' caught and leaves the result False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim bHandled As Boolean = False
        Dim objNode As ListViewItem
        Dim objStreamReader As IO.StreamReader
        Dim sItems As String
        Dim arrItems() As String

        Try
            sItems = ""
            ' An empty path falls back to textfile1; the default parameter value is used only when
            ' the caller passes no path.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so every call splits on "|" whatever the
            ' caller passes.
            sSeperator = "|"
            ' A missing file makes this constructor throw before the Exists check runs, so the
            ' function returns False and the list stays empty.
            objStreamReader = New IO.StreamReader(sPath)
            '-- as long as the text file exists
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop. A blank line is not Nothing, so it adds an item with empty text.
                Do

                    sItems = objStreamReader.ReadLine
                    '-- do until you reach the end of the text file
                    If Not (sItems Is Nothing) Then
                        '-- split the string into an array of values
                        arrItems = sItems.Split(CChar(sSeperator))

                        '-- create a new node to hold the array values
                        objNode = New ListViewItem(arrItems)

                        ListView1.Items.Add(objNode)
                    End If
                Loop Until sItems Is Nothing
                '-- close the file
                objStreamReader.Close()
            End If

            ' Reached only when no exception occurred; existing items are kept, so calling the
            ' function twice appends the file contents twice.
            bHandled = True

        Catch objException As Exception

        End Try

        Return bHandled
    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView but fills ListView2, falling back to textfile2 on an empty
    ''' path; the load handler passes the subjects file.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim bHandled As Boolean = False
        Dim objNode As ListViewItem
        Dim objStreamReader As IO.StreamReader
        Dim sItems As String
        Dim arrItems() As String

        Try
            sItems = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            objStreamReader = New IO.StreamReader(sPath)
            '-- as long as the text file exists
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do

                    sItems = objStreamReader.ReadLine
                    '-- do until you reach the end of the text file
                    If Not (sItems Is Nothing) Then
                        '-- split the string into an array of values
                        arrItems = sItems.Split(CChar(sSeperator))

                        '-- create a new node to hold the array values
                        objNode = New ListViewItem(arrItems)

                        ListView2.Items.Add(objNode)
                    End If
                Loop Until sItems Is Nothing
                '-- close the file
                objStreamReader.Close()
            End If

            bHandled = True

        Catch objException As Exception

        End Try

        Return bHandled
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but fills ListView3, falling back to textfile3 on an empty
    ''' path; the load handler passes the lessons file.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim bHandled As Boolean = False
        Dim objNode As ListViewItem
        Dim objStreamReader As IO.StreamReader
        Dim sItems As String
        Dim arrItems() As String

        Try
            sItems = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            objStreamReader = New IO.StreamReader(sPath)
            '-- as long as the text file exists
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do

                    sItems = objStreamReader.ReadLine
                    '-- do until you reach the end of the text file
                    If Not (sItems Is Nothing) Then
                        '-- split the string into an array of values
                        arrItems = sItems.Split(CChar(sSeperator))

                        '-- create a new node to hold the array values
                        objNode = New ListViewItem(arrItems)

                        ListView3.Items.Add(objNode)
                    End If
                Loop Until sItems Is Nothing
                '-- close the file
                objStreamReader.Close()
            End If

            bHandled = True

        Catch objException As Exception

        End Try

        Return bHandled
    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView but fills ListView4, falling back to textfile4 on an empty
    ''' path; the load handler passes the result options file.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim bHandled As Boolean = False
        Dim objNode As ListViewItem
        Dim objStreamReader As IO.StreamReader
        Dim sItems As String
        Dim arrItems() As String

        Try
            sItems = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            objStreamReader = New IO.StreamReader(sPath)
            '-- as long as the text file exists
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sItems = objStreamReader.ReadLine
                    '-- do until you reach the end of the text file
                    If Not (sItems Is Nothing) Then
                        '-- split the string into an array of values
                        arrItems = sItems.Split(CChar(sSeperator))

                        '-- create a new node to hold the array values
                        objNode = New ListViewItem(arrItems)

                        ListView4.Items.Add(objNode)
                    End If
                Loop Until sItems Is Nothing
                '-- close the file
                objStreamReader.Close()
            End If

            bHandled = True

        Catch objException As Exception

        End Try

        Return bHandled
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView but fills ListView5, falling back to textfile5 on an empty
    ''' path; the load handler passes the question file.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim al As New ArrayList
        Dim bHandled As Boolean = False
        Dim objNode As ListViewItem
        Dim objStreamReader As IO.StreamReader
        Dim sItems As String
        Dim arrItems() As String

        Try
            sItems = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            objStreamReader = New IO.StreamReader(sPath)
            '-- as long as the text file exists
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sItems = objStreamReader.ReadLine
                    '-- do until you reach the end of the text file
                    If Not (sItems Is Nothing) Then
                        '-- split the string into an array of values
                        arrItems = sItems.Split(CChar(sSeperator))
                        '-- create a new node to hold the array values
                        objNode = New ListViewItem(arrItems)
                        ListView5.Items.Add(objNode)
                    End If
                Loop Until sItems Is Nothing
                '-- close the file
                objStreamReader.Close()
            End If
            bHandled = True
        Catch objException As Exception
        End Try
        Return bHandled
    End Function


    ''' <summary>
    ''' Grades the typed answer against Tampon1Ok, stops the countdown, appends a 15-column history
    ''' row with both answers encrypted, saves the whole history to textfile1, then clears the
    ''' fields for the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is shown and also copied into the fields that become columns 8 and 9
        ' of the history row.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' Exact string equality decides the result. Reponse is not changed inside this block, so
        ' exactly one of the two If blocks runs.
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

            ' Row 0 of the options file supplies the observation and points for a right answer.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Late-bound subtraction of two numeric strings gives the time used; a limit of "60"
            ' with "45" remaining stores 15.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If

        ' A wrong answer takes observation and points from row 1. The time used is still measured
        ' against the limit in row 0, column 2.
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
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
        End If

        ' Both branches build the same row, so the outcome is the same whether or not the history
        ' is empty: a new row is appended at the end.
        If ListView1.Items.Count = 0 Then
            With Me.ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(Me.NomUtilisateur.Text)
                .SubItems.Add(Me.MatiereFait.Text)
                .SubItems.Add(Me.LessonFait.Text)
                .SubItems.Add(Me.NiveauFait.Text)
                .SubItems.Add(Me.OperationFait.Text)

                Dim DESEncrypter As DESCryptoServiceProvider
                Dim Buffer As Byte()
                Dim DESDecrypter As DESCryptoServiceProvider
                Dim Buffer2 As Byte()
                ' DES accepts only an 8-byte key, so this string must encode to exactly 8 UTF-8
                ' bytes or the Key setter throws.
                Dim Key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encryptor As ICryptoTransform

                Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encryptor2 As ICryptoTransform

                ' The answer is encoded as UTF-8 before encryption, so non-ASCII characters take
                ' more than one byte each.
                Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                DESEncrypter = New DESCryptoServiceProvider()
                DESEncrypter.Key = Key
                ' The key bytes are also used as the IV, and with the default CBC mode, equal
                ' answers produce equal ciphertext.
                DESEncrypter.IV = Key
                encryptor = DESEncrypter.CreateEncryptor
                ' The default PKCS7 padding rounds the length up to the next multiple of 8. A
                ' 5-byte answer gives 8 bytes (12 Base64 characters), an 8-byte answer gives 16
                ' (24 characters), and an empty answer still gives 8.
                Buffer = encryptor.TransformFinalBlock(Buffer, 0, Buffer.Length)

                ' Base64 contains no "|" characters, so the ciphertext cannot break the
                ' pipe-separated format when the row is saved.
                reponseCoder = Convert.ToBase64String(Buffer)
                .SubItems.Add(reponseCoder)

                ' The expected answer goes through the same key, IV and padding steps, giving
                ' column 7.
                Buffer2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                DESDecrypter = New DESCryptoServiceProvider()
                DESDecrypter.Key = Key2
                DESDecrypter.IV = Key2
                encryptor2 = DESDecrypter.CreateEncryptor
                Buffer2 = encryptor2.TransformFinalBlock(Buffer2, 0, Buffer2.Length)

                reponseOkCoder = Convert.ToBase64String(Buffer2)
                .SubItems.Add(reponseOkCoder)

                ' Columns 8 to 14 follow: the plain typed answer, the plain expected answer, the
                ' observation, the time used, the points, then Reste and ResteOk.
                .SubItems.Add(Me.EnonceFait.Text)
                .SubItems.Add(Me.ReponseEnonce.Text)
                .SubItems.Add(Me.Observation.Text)
                .SubItems.Add(Me.Temps.Text)
                .SubItems.Add(Me.Point.Text)
                .SubItems.Add(Me.Reste.Text)
                .SubItems.Add(Me.ResteOk.Text)
            End With
        Else
            ' Same 15 columns as the branch above, appended after the existing rows.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(Me.NomUtilisateur.Text)
                .SubItems.Add(Me.MatiereFait.Text)
                .SubItems.Add(Me.LessonFait.Text)
                .SubItems.Add(Me.NiveauFait.Text)
                .SubItems.Add(Me.OperationFait.Text)

                Dim DESEncrypter1 As DESCryptoServiceProvider
                Dim Buffer1 As Byte()
                Dim DESDecrypter1 As DESCryptoServiceProvider
                Dim Buffer3 As Byte()
                Dim Key1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encryptor1 As ICryptoTransform

                Dim Key3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encryptor3 As ICryptoTransform


                Buffer1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                DESEncrypter1 = New DESCryptoServiceProvider()
                DESEncrypter1.Key = Key1
                DESEncrypter1.IV = Key1
                encryptor1 = DESEncrypter1.CreateEncryptor
                Buffer1 = encryptor1.TransformFinalBlock(Buffer1, 0, Buffer1.Length)

                reponseCoder = Convert.ToBase64String(Buffer1)
                .SubItems.Add(reponseCoder)

                Buffer3 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                DESDecrypter1 = New DESCryptoServiceProvider()
                DESDecrypter1.Key = Key3
                DESDecrypter1.IV = Key3
                encryptor3 = DESDecrypter1.CreateEncryptor
                Buffer3 = encryptor3.TransformFinalBlock(Buffer3, 0, Buffer3.Length)

                reponseOkCoder = Convert.ToBase64String(Buffer3)
                .SubItems.Add(reponseOkCoder)

                .SubItems.Add(Me.EnonceFait.Text)
                .SubItems.Add(Me.ReponseEnonce.Text)
                .SubItems.Add(Me.Observation.Text)
                .SubItems.Add(Me.Temps.Text)
                .SubItems.Add(Me.Point.Text)
                .SubItems.Add(Me.Reste.Text)
                .SubItems.Add(Me.ResteOk.Text)
            End With
        End If
        ' The date and user name are refreshed for the next row, and the per-question fields are
        ' cleared.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing a non-empty answer raises Reponse_TextChanged, which enables BtnReponse again;
        ' the disable at the end of this method must stay after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening the writer without the append flag overwrites textfile1, so the whole list,
        ' including rows loaded at start-up, is written again.
        Dim objStreamWriter As New StreamWriter(textfile1)

        For Each objItem1 As ListViewItem In Me.ListView1.Items
            ' Each row is written as 15 pipe-joined fields from index 0 to 14. A row with fewer
            ' subitems, such as a short line loaded from the history file, makes SubItems throw
            ' here.
            objStreamWriter.WriteLine(objItem1.Text + "|" + objItem1.SubItems(1).Text + "|" + objItem1.SubItems(2).Text + "|" + objItem1.SubItems(3).Text + "|" + objItem1.SubItems(4).Text + "|" + objItem1.SubItems(5).Text + "|" + objItem1.SubItems(6).Text + "|" + objItem1.SubItems(7).Text + "|" + objItem1.SubItems(8).Text + "|" + objItem1.SubItems(9).Text + "|" + objItem1.SubItems(10).Text + "|" + objItem1.SubItems(11).Text + "|" + objItem1.SubItems(12).Text + "|" + objItem1.SubItems(13).Text + "|" + objItem1.SubItems(14).Text)
        Next
        objStreamWriter.Close()

        ' This disables the button after the TextChanged handler ran, so another answer cannot be
        ' recorded until BtnOperation_Click draws a new question and the user types.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new random question the same way the load handler does, restarts the countdown from
    ''' the options-file limit, and unlocks the answer box while locking the level and next-question
    ''' controls.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' The countdown restarts from row 0, column 2 of the options file, which is the same value
        ' used later as the limit when computing the time used.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
        Randomize()
        ' As in the load handler, a is 0 to 19, Nombre2 is 1 to 100, and Nombre1 is their product.
        Dim a As Integer = Int(20 * (Rnd() + 0.0F))
        Nombre2.Text = (Int(100 * (Rnd() + 0.0F)) + 1)
        Nombre1.Text = CDbl(Nombre2.Text) * a

        i = ListView5.Items.Count
        ' The index falls in 0 to Count - 1; with 4 questions, Rnd = 0.99 gives 3.
        i = Int(i * (Rnd() + 0.0F))

        PrimaryQuestionTIC = ListView5.Items.Item(i)
        OperationFait.Text = PrimaryQuestionTIC.SubItems(0).Text

        ' This replaces the expected answer that the next grading or timeout compares against.
        Tampon1Ok.Text = PrimaryQuestionTIC.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        ' The answer box is enabled while BtnReponse stays disabled; it is enabled only once
        ' Reponse_TextChanged fires.
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        ' The answer box was already cleared when the last attempt was recorded, so this usually
        ' raises no TextChanged.
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts Chrono down by one per tick. When it hits zero, records the attempt as a timeout,
    ''' using row 1 of the options file and the same 15-column row and save steps as
    ''' BtnReponse_Click, then unlocks the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Late binding turns the text into a number, subtracts 1 and stores the result back as
        ' text; "10" becomes "9".
        Chrono.Text -= 1
        ' Only an exact 0 ends the countdown. A start value of 0 or below would go negative and
        ' keep counting down.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Whatever has been typed is recorded as the answer without being compared; a timeout
            ' always takes observation and points from row 1.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

            NiveauFait.Enabled = True


            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text

            ' Chrono is 0 here, so the time used equals the full limit from row 0, column 2; a
            ' limit of 60 stores 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Same row layout and encryption as in BtnReponse_Click, so rows from a timeout and
            ' from a graded answer share all 15 columns.
            If ListView1.Items.Count = 0 Then
                With Me.ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(Me.NomUtilisateur.Text)
                    .SubItems.Add(Me.MatiereFait.Text)
                    .SubItems.Add(Me.LessonFait.Text)
                    .SubItems.Add(Me.NiveauFait.Text)
                    .SubItems.Add(Me.OperationFait.Text)

                    Dim DESEncrypter As DESCryptoServiceProvider
                    Dim Buffer As Byte()
                    Dim DESDecrypter As DESCryptoServiceProvider
                    Dim Buffer2 As Byte()
                    Dim Key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim encryptor As ICryptoTransform

                    Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim encryptor2 As ICryptoTransform

                    Buffer = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    DESEncrypter = New DESCryptoServiceProvider()
                    DESEncrypter.Key = Key
                    DESEncrypter.IV = Key
                    encryptor = DESEncrypter.CreateEncryptor
                    Buffer = encryptor.TransformFinalBlock(Buffer, 0, Buffer.Length)

                    reponseCoder = Convert.ToBase64String(Buffer)
                    .SubItems.Add(reponseCoder)

                    Buffer2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    DESDecrypter = New DESCryptoServiceProvider()
                    DESDecrypter.Key = Key2
                    DESDecrypter.IV = Key2
                    encryptor2 = DESDecrypter.CreateEncryptor
                    Buffer2 = encryptor2.TransformFinalBlock(Buffer2, 0, Buffer2.Length)

                    reponseOkCoder = Convert.ToBase64String(Buffer2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(Me.EnonceFait.Text)
                    .SubItems.Add(Me.ReponseEnonce.Text)
                    .SubItems.Add(Me.Observation.Text)

                    .SubItems.Add(Me.Temps.Text)
                    .SubItems.Add(Me.Point.Text)
                    .SubItems.Add(Me.Reste.Text)
                    .SubItems.Add(Me.ResteOk.Text)
                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(Me.NomUtilisateur.Text)
                    .SubItems.Add(Me.MatiereFait.Text)
                    .SubItems.Add(Me.LessonFait.Text)
                    .SubItems.Add(Me.NiveauFait.Text)
                    .SubItems.Add(Me.OperationFait.Text)

                    Dim DESEncrypter1 As DESCryptoServiceProvider
                    Dim Buffer1 As Byte()
                    Dim DESDecrypter1 As DESCryptoServiceProvider
                    Dim Buffer3 As Byte()
                    Dim Key1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim encryptor1 As ICryptoTransform

                    Dim Key3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim encryptor3 As ICryptoTransform


                    Buffer1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    DESEncrypter1 = New DESCryptoServiceProvider()
                    DESEncrypter1.Key = Key1
                    DESEncrypter1.IV = Key1
                    encryptor1 = DESEncrypter1.CreateEncryptor
                    Buffer1 = encryptor1.TransformFinalBlock(Buffer1, 0, Buffer1.Length)

                    reponseCoder = Convert.ToBase64String(Buffer1)
                    .SubItems.Add(reponseCoder)

                    Buffer3 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    DESDecrypter1 = New DESCryptoServiceProvider()
                    DESDecrypter1.Key = Key3
                    DESDecrypter1.IV = Key3
                    encryptor3 = DESDecrypter1.CreateEncryptor
                    Buffer3 = encryptor3.TransformFinalBlock(Buffer3, 0, Buffer3.Length)

                    reponseOkCoder = Convert.ToBase64String(Buffer3)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(Me.EnonceFait.Text)
                    .SubItems.Add(Me.ReponseEnonce.Text)
                    .SubItems.Add(Me.Observation.Text)
                    .SubItems.Add(Me.Temps.Text)
                    .SubItems.Add(Me.Point.Text)
                    .SubItems.Add(Me.Reste.Text)
                    .SubItems.Add(Me.ResteOk.Text)
                End With
            End If
            DateDuJour.Text = System.DateTime.Now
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


            ' As in BtnReponse_Click, the whole history overwrites textfile1, and every row must
            ' have at least 15 fields.
            Dim objStreamWriter As New StreamWriter(textfile1)

            For Each objItem1 As ListViewItem In Me.ListView1.Items
                objStreamWriter.WriteLine(objItem1.Text + "|" + objItem1.SubItems(1).Text + "|" + objItem1.SubItems(2).Text + "|" + objItem1.SubItems(3).Text + "|" + objItem1.SubItems(4).Text + "|" + objItem1.SubItems(5).Text + "|" + objItem1.SubItems(6).Text + "|" + objItem1.SubItems(7).Text + "|" + objItem1.SubItems(8).Text + "|" + objItem1.SubItems(9).Text + "|" + objItem1.SubItems(10).Text + "|" + objItem1.SubItems(11).Text + "|" + objItem1.SubItems(12).Text + "|" + objItem1.SubItems(13).Text + "|" + objItem1.SubItems(14).Text)
            Next
            objStreamWriter.Close()

            ' Disabled after the clear above for the same reason as in BtnReponse_Click. The
            ' next-question button is enabled here because this path runs without a click.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including a change made in code, enables grading; the record
    ''' handlers disable the button again after clearing the box.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
