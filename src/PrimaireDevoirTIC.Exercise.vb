Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirTIC
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    ''' <summary>
    ''' Any change to Reponse, including clearing it in code, raises TextChanged and enables
    ''' BtnReponse, so the submit and timeout handlers disable that button only after they clear
    ''' this box.
    ''' </summary>
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Chrono holds the remaining count as text. The tick handler and the elapsed-time calculation
    ''' convert it to a number, so it must stay numeric.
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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    #Region "Declaration variable globale"

    'la declaration des différents Textes File risquent changer suivant le test effectué

    'la declaration des différents Tableaux risquent changer suivant le test effectué
    Dim i As Integer
    Dim d As Integer

    Dim item4 As ListViewItem

    ''' <summary>
    ''' These hold the last Base64 ciphertexts of the typed answer and of the expected answer. Each
    ''' saved result overwrites them.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    #End Region

    #Region "Sub Déclaration Fill_TreeView"

    ''' <summary>
    ''' Runs once when the form opens. It loads the five pipe-delimited files into ListView1 to
    ''' ListView5, fills the header labels from fixed rows of those lists, then draws the first
    ''' random multiplication and question and starts the countdown. Each fixed row index below
    ''' assumes its file was read; a list left empty makes that lookup throw.
    ''' </summary>
    Private Sub PrimaireDevoirTIC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title is set before and after each load. Each Fill_TreeView call swallows its own
        ' errors, so loading goes on even when a file is absent.
        Me.Text = My.Application.Info.AssemblyName

        'la declaration des différents Fichiers
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' Matiere.txt must give at least five rows, because the subject label is read from row
        ' index 4.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' Lecon.txt needs at least two rows, and the second needs five or more fields, for the
        ' lesson label read below.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        ' OptionResultat.txt drives scoring. Row 0 gives the success observation, the points and
        ' the time limit in its first three fields. Row 1 gives the failure observation and
        ' points.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' In QuestionTIC.txt, field 0 of a row is shown as the question and field 1 is the
        ' expected answer compared on submit.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTIC.txt", "|")

        ' Only one level exists, so NiveauFait shows "1" and that value goes into every result
        ' row.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = NiveauFait.Items(0)


        ' Every result indicator starts hidden and the answer controls start disabled. The same
        ' flags are set again once a question is drawn.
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

        ' The timestamp is kept as text and becomes column 0 of the next result row. It is
        ' refreshed only after each result is saved.
        DateDuJour.Text = System.DateTime.Now

        NomUtilisateur.Text = Identification.Login.Text

        ' Column 0 of the fifth subject row becomes the subject written into each result.
        MatiereFait.Text = ListView2.Items(4).SubItems(0).Text

        LessonFait.Text = ListView3.Items(1).SubItems(4).Text

        ' i is still 0 here, so this reads the first question row and throws if QuestionTIC.txt
        ' gave no rows. The random pick further down replaces it.
        QuestionTIC = ListView5.Items(i)

        ' Démarre le Timer
        Timer1.Start()
        'Affiche le temps dans la zone Chrono
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        'utilise la fonction aleatoire pour la multiplication
        Randomize()
        Dim Nb1 As Integer
        ' Rnd returns values below 1, so Int(20 * Rnd()) ranges from 0 to 19.
        Nb1 = Int(20 * (Rnd() + 0))
        ' Nombre2 ranges from 1 to 100, so it is never zero.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' Late binding multiplies the text of Nombre2 by Nb1. Nombre2 38 and Nb1 10 give 380, so
        ' Nombre1 always divides exactly by Nombre2, and Nb1 0 gives 0.
        Nombre1.Text = (Nombre2.Text) * Nb1

        'Pour la partie operation
        i = ListView5.Items.Count()

        ' Scales the row count by Rnd to an index from 0 to count minus 1. With 12 questions and
        ' Rnd 0.9, i becomes Int(10.8) = 10. An empty list gives 0, and the lookup below throws.
        i = Int(i * (Rnd() + 0))

        'Pour la partie Operation
        QuestionTIC = ListView5.Items(i)

        ' The question text and the expected answer come from the same random row. ReponseOk stays
        ' empty until a submit or a timeout copies Tampon1Ok into it.
        OperationFait.Text = QuestionTIC.SubItems(0).Text
        Tampon1Ok.Text = QuestionTIC.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' masquer is hidden and Reponse enabled so the pupil can type. BtnReponse stays disabled
        ' until Reponse_TextChanged reacts to the first keystroke.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ' Clearing both fields ensures no answer from before the draw remains.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    #End Region

    #Region "Sub Declaration Open File Fill TreeView1 à TreeView5"

    '========================================
    '     Remplissage du Treeview
    '========================================
    Private Function Fill_TreeView(
    Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|"
       ) As Boolean

        ' Reads the file line by line into ListView1, one row per line, with each line split on
        ' the pipe into columns. It returns True when reading completes and False when anything
        ' throws. Rows are appended and never cleared, so a second call duplicates them.
        Dim aryData As String()
        Dim arrItems As New ArrayList
        Dim bRes As Boolean
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader

        Dim strIn As String

        ' Any failure, including a missing or locked file making the StreamReader constructor
        ' throw, is swallowed by the empty Catch and yields False.
        Try

            strIn = ""

            ' Len returns 0 for both an empty string and Nothing, so either one falls back to
            ' textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten, so the file is split on the pipe whatever the
            ' caller passes.
            sSeperator = "|"

            'On ouvre le fichier
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                With ListView1
                    ' Details view is needed for the SubItems of each row to appear as columns.
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                ' ReadLine returns Nothing at end of file. That ends the loop and is skipped,
                ' while an empty line still adds a row with one empty column.
                Do
                    'On lit la ligne et on la place dans strIn
                    strIn = sr.ReadLine
                    If strIn IsNot Nothing Then
                        ' Splitting keeps empty fields, so "a|b||c" yields four columns, the third
                        ' one empty.
                        aryData = strIn.Split(sSeperator)
                        lvi = New ListViewItem(aryData)
                        ListView1.Items.Add(lvi)
                    End If
                Loop While strIn IsNot Nothing
                sr.Close()
            End If
            '_____________________________________________________________________
            bRes = True
        Catch ex As Exception

        End Try
        Return bRes
    End Function
    '_____________________________________________________________________
    '-------------------------------------------------------------------------------------------
    Private Function Fill_TreeView2(
        Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
        Optional ByVal sSeperator As String = "|"
       ) As Boolean

        ' Same reading routine as Fill_TreeView. It fills ListView2 and falls back to textfile2 on
        ' an empty path.
        Dim aryData As String()
        Dim arrItems As New ArrayList
        Dim bRes As Boolean
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader

        Dim strIn As String

        Try

            strIn = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            'On ouvre le fichier
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    'On lit la ligne et on la place dans strIn
                    strIn = sr.ReadLine
                    If strIn IsNot Nothing Then
                        aryData = strIn.Split(sSeperator)
                        lvi = New ListViewItem(aryData)
                        ListView2.Items.Add(lvi)
                    End If
                Loop While strIn IsNot Nothing
                sr.Close()
            End If
            '_____________________________________________________________________
            bRes = True
        Catch ex As Exception

        End Try
        ' Load ignores this result, so a failed read shows up only later, when a fixed row index
        ' into ListView2 throws.
        Return bRes
    End Function

    '_____________________________________________________________________
    '-------------------------------------------------------------------------------------------
    Private Function Fill_TreeView3(
        Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
        Optional ByVal sSeperator As String = "|"
       ) As Boolean

        ' Same reading routine. It fills ListView3 and falls back to textfile3 on an empty path.
        Dim aryData As String()
        Dim arrItems As New ArrayList
        Dim bRes As Boolean
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader

        Dim strIn As String

        Try

            strIn = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            'On ouvre le fichier
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    'On lit la ligne et on la place dans strIn
                    strIn = sr.ReadLine
                    If strIn IsNot Nothing Then
                        aryData = strIn.Split(sSeperator)
                        lvi = New ListViewItem(aryData)
                        ListView3.Items.Add(lvi)
                    End If
                Loop While strIn IsNot Nothing
                sr.Close()
            End If
            '_____________________________________________________________________
            bRes = True
        Catch ex As Exception

        End Try
        Return bRes
    End Function
    '_____________________________________________________________________

    '-------------------------------------------------------------------------------------------
    Private Function Fill_TreeView4(
        Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
        Optional ByVal sSeperator As String = "|"
       ) As Boolean

        ' Same reading routine. It fills ListView4 and falls back to textfile4 on an empty path.
        Dim aryData As String()
        Dim arrItems As New ArrayList
        Dim bRes As Boolean
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader

        Dim strIn As String

        Try

            strIn = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            'On ouvre le fichier
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    'On lit la ligne et on la place dans strIn
                    strIn = sr.ReadLine
                    If strIn IsNot Nothing Then
                        aryData = strIn.Split(sSeperator)
                        lvi = New ListViewItem(aryData)
                        ' Rows of ListView4 keep the file's field order, which the scoring code
                        ' reads by position: 0 is the observation, 1 the points, 2 the time limit.
                        ListView4.Items.Add(lvi)
                    End If
                Loop While strIn IsNot Nothing
                sr.Close()
            End If
            '_____________________________________________________________________
            bRes = True
        Catch ex As Exception

        End Try
        Return bRes
    End Function
    '_____________________________________________________________________
    '-------------------------------------------------------------------------------------------
    Private Function Fill_TreeView5(
        Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
        Optional ByVal sSeperator As String = "|"
       ) As Boolean

        ' Same reading routine. It fills ListView5 and falls back to textfile5 on an empty path.
        Dim aryData As String()
        Dim arrItems As New ArrayList
        Dim bRes As Boolean
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader

        Dim strIn As String

        Try

            strIn = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            'On ouvre le fichier
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    'On lit la ligne et on la place dans strIn
                    strIn = sr.ReadLine
                    If strIn IsNot Nothing Then
                        aryData = strIn.Split(sSeperator)
                        lvi = New ListViewItem(aryData)
                        ' Rows stay in file order, and the random pick gives each row the same
                        ' chance.
                        ListView5.Items.Add(lvi)
                    End If
                Loop While strIn IsNot Nothing
                sr.Close()
            End If
            '_____________________________________________________________________
            bRes = True
        Catch ex As Exception

        End Try
        Return bRes
    End Function
    '_____________________________________________________________________
    '-------------------------------------------------------------------------------------------

    #End Region

    #Region "Click Btn Reponse"

    ''' <summary>
    ''' Grades the typed answer, shows success or failure and stops the countdown. It appends one
    ''' 15-column result row to ListView1 with both answers encrypted, clears the question fields,
    ''' and rewrites the whole list to textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Reveals the expected answer and copies both answers into the statement fields, which
        ' become columns 8 and 9 of the saved row.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        'Pour la partie Operation
        If Reponse.Text = Tampon1Ok.Text Then

            ' The comparison is an exact string match, so " 42" or "42.0" counts as wrong against
            ' "42". Stopping the timer keeps Timer1_Tick from also recording a timeout for this
            ' question.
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
            ' Row 0 of ListView4 gives the success observation and points.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Affiche le temps qu'a mis le Candidat
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Reponse.Text has not changed since the first test, so exactly one of the two blocks
        ' runs.
        If Reponse.Text <> Tampon1Ok.Text Then
            ' Arrête le Timer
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
            ' Failure scores come from row 1 of ListView4.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the limit minus what remains. Late binding turns both texts into
            ' numbers, so a limit of 30 with 18 left records 12.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches append the same 15 columns in this order: date, user, subject, lesson,
        ' level, question, encrypted answer, encrypted expected answer, the two statement copies,
        ' observation, time, points, Reste, ResteOk. The saving loop below reads exactly SubItems
        ' 0 to 14.
        If ListView1.Items.Count() = 0 Then

            Dim lvil As ListViewItem = Me.ListView1.Items.Add(DateDuJour.Text)
            lvil.SubItems.Add(NomUtilisateur.Text)
            lvil.SubItems.Add(MatiereFait.Text)
            lvil.SubItems.Add(LessonFait.Text)
            lvil.SubItems.Add(NiveauFait.Text)
            lvil.SubItems.Add(OperationFait.Text)
            ' The typed answer is UTF-8 encoded before encryption, so accented characters survive.
            Dim texteAcrypter() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            ' Key and IV are both the eight UTF-8 bytes of one fixed string. DES needs an 8-byte
            ' key and an 8-byte IV, so a string of another length makes these assignments throw.
            Dim passwordBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim fn1 As New DESCryptoServiceProvider
            fn1.Key = passwordBytes
            fn1.IV = passwordBytes

            ' The provider's default CBC mode and PKCS7 padding pad the input to the next multiple
            ' of 8 bytes. A 2-byte answer becomes 8 bytes and 12 Base64 characters, and a 9-byte
            ' answer becomes 16 bytes and 24 characters.
            Dim ct1 As ICryptoTransform = fn1.CreateEncryptor()
            Dim texteCrypter() As Byte = ct1.TransformFinalBlock(texteAcrypter, 0, texteAcrypter.Length)

            ' The Base64 alphabet has no pipe or line break, so the saved line still splits into
            ' the right columns.
            reponseCoder = Convert.ToBase64String(texteCrypter)

            lvil.SubItems.Add(reponseCoder)
            'ENCRYTION _____________________________________________________________
            Dim texteAcrypterOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            ' The expected answer goes through the same key, IV and steps as the typed answer, so
            ' columns 6 and 7 share one format.
            Dim passwordBytesOK() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim fn1OK As New DESCryptoServiceProvider
            fn1OK.Key = passwordBytesOK
            fn1OK.IV = passwordBytesOK

            Dim ct1OK As ICryptoTransform = fn1OK.CreateEncryptor()
            Dim texteCrypterOK() As Byte = ct1OK.TransformFinalBlock(texteAcrypterOK, 0, texteAcrypterOK.Length)

            reponseOkCoder = Convert.ToBase64String(texteCrypterOK)

            lvil.SubItems.Add(reponseOkCoder)

            ' These statement fields repeat the two answers in plain text.
            lvil.SubItems.Add(EnonceFait.Text)
            lvil.SubItems.Add(ReponseEnonce.Text)
            lvil.SubItems.Add(Observation.Text)
            lvil.SubItems.Add(Temps.Text)
            lvil.SubItems.Add(Point.Text)
            lvil.SubItems.Add(Reste.Text)
            lvil.SubItems.Add(ResteOk.Text)
            lvil = Nothing
        Else

            ' Same row layout as the first branch, appended after the rows already in the list.
            Dim lvil As ListViewItem = Me.ListView1.Items.Add(DateDuJour.Text)
            lvil.SubItems.Add(NomUtilisateur.Text)
            lvil.SubItems.Add(MatiereFait.Text)
            lvil.SubItems.Add(LessonFait.Text)
            lvil.SubItems.Add(NiveauFait.Text)
            lvil.SubItems.Add(OperationFait.Text)
            Dim texteAcrypter() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            Dim passwordBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim fn1 As New DESCryptoServiceProvider
            fn1.Key = passwordBytes
            fn1.IV = passwordBytes

            Dim ct1 As ICryptoTransform = fn1.CreateEncryptor()
            Dim texteCrypter() As Byte = ct1.TransformFinalBlock(texteAcrypter, 0, texteAcrypter.Length)

            reponseCoder = Convert.ToBase64String(texteCrypter)

            lvil.SubItems.Add(reponseCoder)

            'ENCRYTION _____________________________________________________________
            Dim texteAcrypterOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim passwordBytesOK() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim fn1OK As New DESCryptoServiceProvider
            fn1OK.Key = passwordBytesOK
            fn1OK.IV = passwordBytesOK

            Dim ct1OK As ICryptoTransform = fn1OK.CreateEncryptor()
            Dim texteCrypterOK() As Byte = ct1OK.TransformFinalBlock(texteAcrypterOK, 0, texteAcrypterOK.Length)

            reponseOkCoder = Convert.ToBase64String(texteCrypterOK)

            lvil.SubItems.Add(reponseOkCoder)

            lvil.SubItems.Add(EnonceFait.Text)
            lvil.SubItems.Add(ReponseEnonce.Text)
            lvil.SubItems.Add(Observation.Text)
            lvil.SubItems.Add(Temps.Text)
            lvil.SubItems.Add(Point.Text)
            lvil.SubItems.Add(Reste.Text)
            lvil.SubItems.Add(ResteOk.Text)
            lvil = Nothing

        End If

        ' Refreshing the date and user here prepares the header for the next result row.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse raises TextChanged, which enables BtnReponse again. The button is
        ' disabled again at the end of this handler.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        ' Nombre1 and Nombre2 stay empty until the next draw refills them.
        Nombre1.Text = ""
        Nombre2.Text = ""

        '=====================REMPLISSAGE DU FICHIER=====================

        Dim output As StreamWriter = New StreamWriter(textfile1)
        ' A StreamWriter without append truncates textfile1, so every row in ListView1 is written
        ' back each time, including rows read at startup. Each row must have at least 15 columns,
        ' or SubItems(14) throws.
        For Each lvi As ListViewItem In ListView1.Items
            ' Fields are joined with the same pipe that Fill_TreeView splits on, so a pipe inside
            ' a plain-text answer copy would add columns on reload.
            output.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
        Next

        ' Before done, close the stream to release all resource associated from the opened file.
        output.Close()

        ' This must come after clearing Reponse, whose TextChanged turned the button back on.
        ' BtnOperation, enabled above, is now the way to the next question.
        BtnReponse.Enabled = False


    End Sub

    #End Region

    #Region "Btn Operation"

    ''' <summary>
    ''' Draws a new question and multiplication, resets the countdown to the time limit and restores
    ''' the entry controls, repeating the draw done at load. Ticks run on the UI thread, so none can
    ''' fire between starting the timer and resetting Chrono.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Démarre le Timer
        Timer1.Start()
        'Affiche le temps dans la zone Chrono
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        'utilise la fonction aleatoire pour la multiplication
        Randomize()
        Dim Nb1 As Integer
        Nb1 = Int(20 * (Rnd() + 0))
        ' Nombre2 ranges from 1 to 100 and Nombre1 is an exact multiple of it, as in the load
        ' draw.
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = (Nombre2.Text) * Nb1

        'Pour la partie operation
        i = ListView5.Items.Count()

        ' Same index scaling as at load: with 5 questions and Rnd 0.25, i is Int(1.25) = 1.
        ' Earlier picks are not excluded, so a question can repeat.
        i = Int(i * (Rnd() + 0))

        'Pour la partie Operation
        QuestionTIC = ListView5.Items(i)

        ' The question text and the expected answer come from the chosen row, as at load.
        OperationFait.Text = QuestionTIC.SubItems(0).Text
        Tampon1Ok.Text = QuestionTIC.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ' Clearing ReponseOk removes the previous expected answer from view.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""


    End Sub

    #End Region

    #Region "Timer 1 Tick"

    ''' <summary>
    ''' Each tick, late binding converts Chrono to a number, subtracts one and stores it back as
    ''' text, so a limit of 30 reaches 0 on the 30th tick. At zero the handler records a failed
    ''' attempt as a wrong answer does, using row 1 of ListView4, and saves the list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Diminue la propriété "Text" de Chrono de 1 à chaque Tick
        Chrono.Text -= 1

        ' Vérifie si la propriété "Text" de Chrono est égale à 0
        If Chrono.Text = 0 Then
            ' Arrête le Timer
            Timer1.Stop()
            ' As on submit, the expected answer is revealed and both answers are copied for
            ' columns 8 and 9 of the row.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Only the answer box is locked here. BtnReponse is disabled after the list is saved,
            ' because clearing Reponse enables it again.
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A timeout is scored like a wrong answer, from row 1 of ListView4.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full limit, for example 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Builds the same 15-column row as BtnReponse_Click, including the two encrypted
            ' answers.
            If ListView1.Items.Count() = 0 Then

                Dim lvil As ListViewItem = Me.ListView1.Items.Add(DateDuJour.Text)
                lvil.SubItems.Add(NomUtilisateur.Text)
                lvil.SubItems.Add(MatiereFait.Text)
                lvil.SubItems.Add(LessonFait.Text)
                lvil.SubItems.Add(NiveauFait.Text)
                lvil.SubItems.Add(OperationFait.Text)
                Dim texteAcrypter() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' Same fixed key and IV as in BtnReponse_Click, so every row in the file is
                ' encrypted alike.
                Dim passwordBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim fn1 As New DESCryptoServiceProvider
                fn1.Key = passwordBytes
                fn1.IV = passwordBytes

                Dim ct1 As ICryptoTransform = fn1.CreateEncryptor()
                Dim texteCrypter() As Byte = ct1.TransformFinalBlock(texteAcrypter, 0, texteAcrypter.Length)

                reponseCoder = Convert.ToBase64String(texteCrypter)

                lvil.SubItems.Add(reponseCoder)

                'ENCRYTION DE LA REPONSE OK________________________________________________________
                Dim texteAcrypterOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim passwordBytesOK() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim fn1OK As New DESCryptoServiceProvider
                fn1OK.Key = passwordBytesOK
                fn1OK.IV = passwordBytesOK

                Dim ct1OK As ICryptoTransform = fn1OK.CreateEncryptor()
                Dim texteCrypterOK() As Byte = ct1OK.TransformFinalBlock(texteAcrypterOK, 0, texteAcrypterOK.Length)

                reponseOkCoder = Convert.ToBase64String(texteCrypterOK)

                lvil.SubItems.Add(reponseOkCoder)

                ' A timeout with nothing typed stores an encrypted empty string: one 8-byte
                ' padding block, which is 12 Base64 characters.
                lvil.SubItems.Add(EnonceFait.Text)
                lvil.SubItems.Add(ReponseEnonce.Text)
                lvil.SubItems.Add(Observation.Text)
                lvil.SubItems.Add(Temps.Text)
                lvil.SubItems.Add(Point.Text)
                lvil.SubItems.Add(Reste.Text)
                lvil.SubItems.Add(ResteOk.Text)
                lvil = Nothing
            Else

                ' Same row layout as the first branch, appended after the existing rows.
                Dim lvil As ListViewItem = Me.ListView1.Items.Add(DateDuJour.Text)
                lvil.SubItems.Add(NomUtilisateur.Text)
                lvil.SubItems.Add(MatiereFait.Text)
                lvil.SubItems.Add(LessonFait.Text)
                lvil.SubItems.Add(NiveauFait.Text)
                lvil.SubItems.Add(OperationFait.Text)
                Dim texteAcrypter() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim passwordBytes() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim fn1 As New DESCryptoServiceProvider
                fn1.Key = passwordBytes
                fn1.IV = passwordBytes

                Dim ct1 As ICryptoTransform = fn1.CreateEncryptor()
                Dim texteCrypter() As Byte = ct1.TransformFinalBlock(texteAcrypter, 0, texteAcrypter.Length)

                reponseCoder = Convert.ToBase64String(texteCrypter)

                lvil.SubItems.Add(reponseCoder)
                'ENCRYTION DE LA REPONSE OK________________________________________________________
                Dim texteAcrypterOK() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim passwordBytesOK() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim fn1OK As New DESCryptoServiceProvider
                fn1OK.Key = passwordBytesOK
                fn1OK.IV = passwordBytesOK

                Dim ct1OK As ICryptoTransform = fn1OK.CreateEncryptor()
                Dim texteCrypterOK() As Byte = ct1OK.TransformFinalBlock(texteAcrypterOK, 0, texteAcrypterOK.Length)

                reponseOkCoder = Convert.ToBase64String(texteCrypterOK)

                lvil.SubItems.Add(reponseOkCoder)


                lvil.SubItems.Add(EnonceFait.Text)
                lvil.SubItems.Add(ReponseEnonce.Text)
                lvil.SubItems.Add(Observation.Text)
                lvil.SubItems.Add(Temps.Text)
                lvil.SubItems.Add(Point.Text)
                lvil.SubItems.Add(Reste.Text)
                lvil.SubItems.Add(ResteOk.Text)
                lvil = Nothing

            End If

            ' Resets the header and clears the fields for the next question, as after a submit.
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

            'remplissage du fichier

            Dim output As StreamWriter = New StreamWriter(textfile1)
            ' Truncates textfile1 and rewrites every row in the same pipe format as the submit
            ' path.
            For Each lvi As ListViewItem In ListView1.Items
                output.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
            Next

            ' Before done, close the stream to release all resource associated from the opened file.
            output.Close()

            ' Runs after Reponse is cleared, so the re-enable from TextChanged is undone.
            ' BtnOperation then leads to the next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    #End Region

    ''' <summary>
    ''' Any change to Reponse, including clearing it in code, enables BtnReponse. The submit and
    ''' timeout handlers therefore disable it again after clearing.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
