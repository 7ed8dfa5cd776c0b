Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Partial Public Class PrimaryDevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the five loaders fills one list from a pipe-separated file. ListView1 holds the
    ''' attempt rows that are later rewritten to disk. ListView2 and ListView3 supply the subject
    ''' and lesson labels. ListView4 supplies the scoring rows, and ListView5 holds the question
    ''' bank. Call discards their Boolean results, so a file that fails to load leaves its list
    ''' empty, and the index lookups further down then raise exceptions.
    ''' </summary>
    Private Sub PrimaryDevoirCultureGeneraleN2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCultureGeneraleN2.txt", "|")



        ' The level box gets the entry "2" each time the form loads, and its first entry is shown.
        ' That text is copied into every recorded row.
        NiveauFait.Items.Add("2")
        NiveauFait.Text = NiveauFait.Items(0)

        ' Result images, texts, countdown and remaining-time widgets start hidden, and the mask
        ' covers the question area until a question has been chosen below.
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

        ' Assigning a DateTime to Text formats it with the current culture. This is the timestamp
        ' copied into the first recorded row.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' This needs at least six rows in ListView2 and a first row with at least five columns in
        ' ListView3, or the indexers throw.
        MatiereFait.Text = ListView2.Items(5).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(4).Text
        PrimaryQuestionCultureGeneraleN2 = ListView5.Items(i)
        ' Chrono starts at column 2 of the first scoring row, which is the time limit. Timer1_Tick
        ' counts it down once per tick while the question is open.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()  '          générer un nouveau nombre aléatoire

        ' Nombre3 is 0 to 19 and Nombre2 is 1 to 100; for example, Rnd values 0.37 and 0.125 give
        ' Nombre3 = 7, Nombre2 = 13 and Nombre1 = 91 through late-bound string-to-number
        ' multiplication.
        Dim Nombre3 As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * Nombre3
        i = ListView5.Items.Count

        ' This picks an index from 0 to Count - 1; for example, 40 questions and Rnd 0.9 give 36.
        ' An empty question list gives index 0 with no rows, and Items(0) then throws.
        i = Int(i * (Rnd() + 0))
        PrimaryQuestionCultureGeneraleN2 = ListView5.Items(i)

        ' Column 0 of the question row is the displayed question and column 1 is the expected
        ' answer. The answer is kept in Tampon1Ok so that BtnReponse_Click and Timer1_Tick can
        ' compare it and reveal it.
        OperationFait.Text = PrimaryQuestionCultureGeneraleN2.SubItems(0).Text

        Tampon1Ok.Text = PrimaryQuestionCultureGeneraleN2.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        ' With the question in place, the mask is removed and the answer box is enabled. The level
        ' is locked until the attempt ends.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False

        Reste.Visible = False

        ReponseOk.Text = ""

        ' If Reponse held text, clearing it raises Reponse_TextChanged, which enables BtnReponse
        ' before any answer is typed.
        Reponse.Text = ""

    End Sub

    ''' <summary>
    ''' Each line of the file becomes one ListView1 row: the first field is the item text and the
    ''' remaining fields become subitems. The function returns True after a full read and False if
    ''' any exception occurs.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim c_alstlineSplit() As String
        Dim c_alTempList As New ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim lstItems As ListViewItem
            Dim srData As IO.StreamReader
            Dim sLine As String = ""
            ' An empty path falls back to the file named by textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten, so lines are always split on '|' whatever the
            ' caller passes.
            sSeperator = "|"

            ' A missing file makes this constructor throw, so control jumps to the Catch and the
            ' function returns False with the list untouched.
            srData = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop. The line "a|b|c"
                ' becomes a row with text "a" and subitems "b" and "c", and a blank line becomes a
                ' single empty cell. Rows are appended, so calling again duplicates them.
                Do
                    sLine = srData.ReadLine()
                    If Not sLine Is Nothing Then
                        c_alstlineSplit = sLine.Split(sSeperator)

                        lstItems = New ListViewItem(c_alstlineSplit)
                        ListView1.Items.Add(lstItems)
                    End If
                Loop Until sLine Is Nothing
                srData.Close()
            End If
            bRetVal = True
        Catch err As Exception

        End Try

        Return bRetVal

    End Function

#Region "Fill_TreeView2"
    ''' <summary>
    ''' Works exactly like Fill_TreeView, but fills ListView2 and falls back to textfile2 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim c_alstlineSplit() As String
        Dim c_alTempList As New ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim lstItems As ListViewItem
            Dim srData As IO.StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"


            srData = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = srData.ReadLine()
                    If Not sLine Is Nothing Then
                        c_alstlineSplit = sLine.Split(sSeperator)

                        lstItems = New ListViewItem(c_alstlineSplit)
                        ListView2.Items.Add(lstItems)
                    End If
                Loop Until sLine Is Nothing
                srData.Close()
            End If
            bRetVal = True
        Catch err As Exception

        End Try
        Return bRetVal
    End Function
#End Region


#Region "Fill_TreeView3"
    ''' <summary>
    ''' Works exactly like Fill_TreeView, but fills ListView3 and falls back to textfile3 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim c_alstlineSplit() As String
        Dim c_alTempList As New ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim lstItems As ListViewItem
            Dim srData As IO.StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile3


            sSeperator = "|"


            srData = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = srData.ReadLine()
                    If Not sLine Is Nothing Then
                        c_alstlineSplit = sLine.Split(sSeperator)

                        lstItems = New ListViewItem(c_alstlineSplit)
                        ListView3.Items.Add(lstItems)
                    End If
                Loop Until sLine Is Nothing
                srData.Close()
            End If
            bRetVal = True
        Catch err As Exception

        End Try
        Return bRetVal
    End Function

#End Region


#Region "Fill_TreeView4"
    ''' <summary>
    ''' Works exactly like Fill_TreeView, but fills ListView4, whose first two rows are used as the
    ''' correct and wrong scoring rules, and falls back to textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim c_alstlineSplit() As String
        Dim c_alTempList As New ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim lstItems As ListViewItem
            Dim srData As IO.StreamReader
            Dim sLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile4


            sSeperator = "|"

            srData = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = srData.ReadLine()
                    If Not sLine Is Nothing Then
                        c_alstlineSplit = sLine.Split(sSeperator)

                        lstItems = New ListViewItem(c_alstlineSplit)
                        ListView4.Items.Add(lstItems)
                    End If
                Loop Until sLine Is Nothing
                srData.Close()
            End If
            bRetVal = True
        Catch err As Exception

        End Try
        Return bRetVal
    End Function

#End Region


#Region "Fill_TreeView5"
    ''' <summary>
    ''' Works exactly like Fill_TreeView, but fills the question bank ListView5, where each row
    ''' needs at least a question column and an answer column; it falls back to textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim c_alstlineSplit() As String
        Dim c_alTempList As New ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim lstItems As ListViewItem
            Dim srData As IO.StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"

            srData = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do
                    sLine = srData.ReadLine()
                    If Not sLine Is Nothing Then
                        c_alstlineSplit = sLine.Split(sSeperator)

                        lstItems = New ListViewItem(c_alstlineSplit)
                        ListView5.Items.Add(lstItems)
                    End If
                Loop Until sLine Is Nothing
                srData.Close()
            End If
            bRetVal = True
        Catch err As Exception

        End Try
        Return bRetVal
    End Function

#End Region

    ''' <summary>
    ''' The handler scores the typed answer and stops the countdown. It appends a 15-column attempt
    ''' row to ListView1, clears the inputs, and rewrites the whole attempt file from ListView1.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        Dim item As ListViewItem

        ' The expected answer is revealed, and the typed answer and the expected answer are copied
        ' into the two labels that are stored in plain text in the row.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
        ' This is an exact string comparison, so "Paris " with a trailing space does not match
        ' "Paris".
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

            ' The first scoring row gives the observation and points for a correct answer. Temps
            ' is the time limit minus the time left; a limit of 30 with Chrono at 12 records 18.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


        End If
        ' This condition is the complement of the one above, so exactly one of the two blocks runs
        ' per click.
        If (Reponse.Text <> Tampon1Ok.Text) Then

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

            ' A wrong answer takes its observation and points from the second scoring row, while
            ' the time used is still measured against the limit in the first row.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches build the same row layout. Column 0 is the date, followed by user,
        ' subject, lesson, level, question, encrypted typed answer, encrypted expected answer,
        ' plain typed answer, plain expected answer, observation, time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            item = ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)

            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            '-------------------------------------------------------------------------------------------------------------
            Dim clairOk As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            ' DES needs an 8-byte key, and the same 8 UTF-8 bytes serve as both key and IV.
            Dim clairOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim ciph1 As New System.Security.Cryptography.DESCryptoServiceProvider()


            ciph1.Key = clairOk1
            ciph1.IV = clairOk1

            Dim enClaire As System.Security.Cryptography.ICryptoTransform = ciph1.CreateEncryptor()

            ' With the default PKCS7 padding, output is rounded up to 8-byte blocks. A 5-byte
            ' answer gives 8 bytes (12 Base64 characters), a 9-byte answer gives 16 bytes (24
            ' characters), and an empty answer still gives one full block.
            Dim cipher As Byte() = enClaire.TransformFinalBlock(clairOk, 0, clairOk.Length)

            reponseCoder = System.Convert.ToBase64String(cipher)

            item.SubItems.Add(reponseCoder)
            '-----------------------------------------
            Dim clairOkcoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted with the same key and IV, so a correct answer
            ' produces the same Base64 text in both encrypted columns.
            Dim clairOkcoder1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim ciphcoder As New System.Security.Cryptography.DESCryptoServiceProvider()
            ciphcoder.Key = clairOkcoder1
            ciphcoder.IV = clairOkcoder1

            Dim encoderClaire As System.Security.Cryptography.ICryptoTransform = ciphcoder.CreateEncryptor()

            Dim cipherCoder As Byte() = encoderClaire.TransformFinalBlock(clairOkcoder, 0, clairOkcoder.Length)

            reponseOkCoder = System.Convert.ToBase64String(cipherCoder)

            item.SubItems.Add(reponseOkCoder)
            '-------------------------------------------------------------------------------------------------------------

            item.SubItems.Add(EnonceFait.Text)
            ' These plain copies sit next to the encrypted columns. A '|' typed in an answer is
            ' written as is, so reading the file back splits that row into extra columns.
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)

            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            ' Clearing the reference matters because the loop below reuses the same variable for
            ' enumeration.
            item = Nothing


        Else
            ' This branch adds the same columns in the same order as the branch for an empty list.
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)

            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            'Cryptages de donnée
            '***************************************************************************
            'Cryptage réponse de l'utilisateur
            Dim Donnee As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            ' These are the same key and IV bytes as in the first branch, so rows from either
            ' branch use identical encryption.
            Dim code As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim CoFr As New System.Security.Cryptography.DESCryptoServiceProvider()


            CoFr.Key = code
            CoFr.IV = code

            Dim cryptage As System.Security.Cryptography.ICryptoTransform = CoFr.CreateEncryptor()

            Dim cypher As Byte() = cryptage.TransformFinalBlock(Donnee, 0, Donnee.Length)

            reponseCoder = System.Convert.ToBase64String(cypher)

            item.SubItems.Add(reponseCoder)

            ' Cryptage de la réponse du systeme
            Dim DonneeOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim codeOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim CoFrOk As New System.Security.Cryptography.DESCryptoServiceProvider()

            CoFrOk.Key = codeOk
            CoFrOk.IV = codeOk

            Dim cryptageOk As System.Security.Cryptography.ICryptoTransform = CoFrOk.CreateEncryptor()
            Dim cypherOk As Byte() = cryptageOk.TransformFinalBlock(DonneeOk, 0, DonneeOk.Length)

            reponseOkCoder = System.Convert.ToBase64String(cypherOk)
            item.SubItems.Add(reponseOkCoder)
            '---------------------------------------------------------------------------------
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)

            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing

        End If

        ' Date and user are refreshed so that the next recorded row gets a new timestamp.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        OperationFait.Text = ""
        ' Clearing the answer raises Reponse_TextChanged, which enables BtnReponse again.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The StreamWriter overwrites the file with UTF-8 text, so the file always mirrors the
        ' whole ListView1, including rows loaded at start-up.
        Dim sw As New StreamWriter(textfile1)

        ' Every row must have at least 15 columns, because SubItems(14) is read for each one; a
        ' shorter row loaded from the file makes this loop throw.
        For Each item In ListView1.Items
            sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" &
                         item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" &
                         item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" &
                         item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" &
                         item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" &
                         item.SubItems(13).Text & "|" & item.SubItems(14).Text)

        Next
        sw.Close()

        ' This must follow the clearing of Reponse above, which had re-enabled the button through
        ' its TextChanged handler.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' A new question is started the same way as at the end of Load, without reloading the files.
    ''' The countdown restarts from the time limit of the first scoring row.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()  '          générer un nouveau nombre aléatoire

        ' The ranges are the same as in Load: Nombre3 is 0 to 19, Nombre2 is 1 to 100, and Nombre1
        ' is their product, for example 13 × 7 = 91.
        Dim Nombre3 As Integer = Int(20 * (Rnd() + 0))

        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * Nombre3
        i = ListView5.Items.Count

        ' A uniform index is drawn from 0 to Count - 1, so the same question can be drawn twice in
        ' a row.
        i = Int(i * (Rnd() + 0))
        PrimaryQuestionCultureGeneraleN2 = ListView5.Items(i)

        OperationFait.Text = PrimaryQuestionCultureGeneraleN2.SubItems(0).Text

        Tampon1Ok.Text = PrimaryQuestionCultureGeneraleN2.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True

        ' Reste is enabled but kept hidden, and its text is cleared so that the next recorded row
        ' stores an empty value.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""

        ' After a finished attempt the box is already empty, so this normally raises no
        ' TextChanged event and BtnReponse stays disabled.
        Reponse.Text = ""

        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Each tick takes one unit off the countdown. When it reaches zero, the attempt is recorded as
    ''' failed and the attempt file is rewritten, just as BtnReponse_Click does.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim item As ListViewItem

        ' Late binding converts the label text to a number and back; "30" becomes "29".
        Chrono.Text -= 1
        ' The string "0" compares equal to the integer 0 through numeric conversion, so this fires
        ' on the tick that reaches zero.
        If Chrono.Text = 0 Then

            Timer1.Stop()

            ' On time-out the expected answer is revealed, and whatever was typed so far is
            ' recorded as the user's answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True



            ' A time-out is scored with the second scoring row, like a wrong answer. Temps becomes
            ' the full limit, because Chrono is 0 here; a limit of 30 records 30.
            Observation.Text = ListView4.Items(1).SubItems(0).Text

            Point.Text = ListView4.Items(1).SubItems(1).Text

            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' The row layout and encryption here are the same as in BtnReponse_Click, so rows from
            ' both paths can be read back with the same column positions.
            If ListView1.Items.Count = 0 Then

                item = ListView1.Items.Add(DateDuJour.Text)

                item.SubItems.Add(NomUtilisateur.Text)

                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                '-------------------------------------------------------------------------------------------------------------
                Dim clairOk As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' This uses the same DES key and IV as BtnReponse_Click.
                Dim clairOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim ciph As New System.Security.Cryptography.DESCryptoServiceProvider()
                ciph.Key = clairOk1
                ciph.IV = clairOk1

                Dim enClaire As System.Security.Cryptography.ICryptoTransform = ciph.CreateEncryptor()

                Dim cipher As Byte() = enClaire.TransformFinalBlock(clairOk, 0, clairOk.Length)

                reponseCoder = System.Convert.ToBase64String(cipher)

                item.SubItems.Add(reponseCoder)
                '-----------------------------------------
                Dim clairOkcoder As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clairOkcoder1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim ciphcoder As New System.Security.Cryptography.DESCryptoServiceProvider()
                ciphcoder.Key = clairOkcoder1
                ciphcoder.IV = clairOkcoder1

                Dim encoderClaire As System.Security.Cryptography.ICryptoTransform = ciphcoder.CreateEncryptor()

                Dim cipherCoder As Byte() = encoderClaire.TransformFinalBlock(clairOkcoder, 0, clairOkcoder.Length)

                reponseOkCoder = System.Convert.ToBase64String(cipherCoder)

                item.SubItems.Add(reponseOkCoder)
                '-------------------------------------------------------------------------------------------------------------
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)

                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing
            Else
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)

                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                'Cryptages de donnée
                '***************************************************************************
                'Cryptage réponse de l'utilisateur
                Dim Donnee As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim code As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim CoFr As New System.Security.Cryptography.DESCryptoServiceProvider()

                CoFr.Key = code
                CoFr.IV = code

                Dim cryptage As System.Security.Cryptography.ICryptoTransform = CoFr.CreateEncryptor()

                Dim cypher As Byte() = cryptage.TransformFinalBlock(Donnee, 0, Donnee.Length)

                reponseCoder = System.Convert.ToBase64String(cypher)

                item.SubItems.Add(reponseCoder)

                ' Cryptage de la réponse du systeme
                Dim DonneeOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim codeOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim CoFrOk As New System.Security.Cryptography.DESCryptoServiceProvider()

                CoFrOk.Key = codeOk
                CoFrOk.IV = codeOk

                Dim cryptageOk As System.Security.Cryptography.ICryptoTransform = CoFrOk.CreateEncryptor()
                Dim cypherOk As Byte() = cryptageOk.TransformFinalBlock(DonneeOk, 0, DonneeOk.Length)

                reponseOkCoder = System.Convert.ToBase64String(cypherOk)
                item.SubItems.Add(reponseOkCoder)
                '---------------------------------------------------------------------------------
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)

                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)
                item = Nothing

            End If

            ' The inputs are reset exactly as after a submitted answer.
            DateDuJour.Text = DateTime.Now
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
            ' The whole attempt file is rewritten from ListView1, so each row must again have at
            ' least 15 columns.
            Dim sw As New StreamWriter(textfile1)

            For Each item In ListView1.Items
                sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" &
                             item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" &
                             item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" &
                             item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" &
                             item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" &
                             item.SubItems(13).Text & "|" & item.SubItems(14).Text)

            Next
            sw.Close()
            ' This comes after the clearing of Reponse, whose TextChanged handler had enabled
            ' BtnReponse. BtnOperation is enabled so that the next question can be requested.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change of the answer text enables submission, including a change that leaves the box
    ''' empty.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
