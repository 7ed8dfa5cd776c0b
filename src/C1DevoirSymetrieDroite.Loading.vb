Imports System.IO
Imports System.Security.Cryptography
Imports AxWMPLib

Partial Public Class C1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a timed symmetry quiz form. At load it fills six hidden ListViews from pipe-separated
    ''' text files, draws a random question row, shows that row's text, keeps its expected answer
    ''' and starts a countdown. A BtnReponse click compares the typed answer with the expected one,
    ''' takes observation, points and elapsed time from the outcome table, and appends a 15-column
    ''' record to ListView1. It then rewrites the results file from every row of ListView1, and
    ''' BtnOperation draws the next question. The ListViews act as in-memory tables shared by every
    ''' handler, so they must be filled before any handler indexes them.
    ''' </summary>
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Index of the current question row in ListView5. It stays 0 until a question is drawn.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Only read as a test: while it is 0, each scoring copies the typed and expected answers into
    ''' EnonceFait and ReponseEnonce for the saved record.
    ''' </summary>
    Dim k As Integer
    Dim C1QuestionSymetrie As ListViewItem
    ''' <summary>
    ''' These hold the Base64 text of the DES-encrypted typed answer and expected answer, as last
    ''' written into columns 6 and 7 of a record.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim AB As Double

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
    ''' Holds the whole results history: rows read at startup plus one 15-column row per scored or
    ''' timed-out question. Every save writes this list back.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 to ListView6 are lookup tables read by index. ListView4 row 0 gives observation,
    ''' points and the time limit used for a correct answer. Row 1 gives the observation and points
    ''' used for a wrong or timed-out answer.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Each table is loaded before it is read by index. A missing or unreadable file leaves its
    ''' ListView empty, and the Items(0)-style reads below then throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub C1DevoirSymetrieDroite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill call ignores the separator argument's value and always splits on "|".
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionSymetrieDroite.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")

        NiveauFait.Items.Add("La symétrie")
        ' NiveauFait has just this one entry, so its text is always this level label.
        NiveauFait.Text = NiveauFait.Items(0)

        ' Two blocks of visibility settings run in this method. The second one, after the question
        ' is drawn, is the state the form shows: answer box enabled, both buttons disabled until
        ' Reponse changes.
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
        ' Date.Now is turned into text with the current culture. This string becomes column 0 of
        ' the next record.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Row 12 of the lesson table is read, so that file needs at least 13 lines.
        LessonFait.Text = ListView3.Items(12).SubItems(0).Text
        ' i is still 0 here, so ListView5 must have a row even before the draw below replaces this
        ' value.
        C1QuestionSymetrie = ListView5.Items(i)

        ' Chrono holds the remaining count that each Timer1 tick lowers by one. It starts from
        ' column 2 of outcome row 0.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim Fig As Integer
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(1 * Rnd) is always 0 and the block below always
        ' runs.
        Fig = Int(1 * (Rnd() + 0))

        If Fig = 0 Then
            Figure.Image = Image.FromFile("" + ListView6.Items(0).SubItems(1).Text + "")
            ' Int(70 * Rnd) ranges over 0..69, so AB falls in 10..79. For example, Rnd = 0.5 gives
            ' 35 + 10 = 45.
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' Picks a row index in 0..Count-1. With 20 questions and Rnd = 0.37, Int(7.4) gives
            ' row 7. An empty question table makes the read below throw.
            i = Int(i * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)
            ' Column 0 of the question row is the text shown to the student. Column 1 is the
            ' expected answer, kept in Tampon1Ok for scoring by BtnReponse_Click and the timeout
            ' path.
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text

        End If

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
    ''' Reads a pipe-separated file line by line into ListView1, one item per line, with the first
    ''' field as the item text and the rest as subitems. An empty path falls back to textfile1.
    ''' Returns True after a full read. Any exception is absorbed by the empty Catch, returning
    ''' False and keeping whatever rows were already added.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste1 As ListViewItem
        Fill_TreeView = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The argument is overwritten, so every caller gets "|" as the separator.
            sSeperator = "|"
            Dim SR As StreamReader
            ' A missing file makes this constructor throw before the File.Exists test runs, so
            ' that case ends in the Catch with an empty ListView.
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' strOutput starts as "" so the loop is entered. ReadLine returns Nothing at end
                ' of file, which ends the loop. The inner test keeps that final Nothing from being
                ' split.
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        ' Empty fields are kept: the line "a|b||c" yields four columns, the third
                        ' one empty.
                        aryStr = strOutput.Split(sSeperator)
                        Liste1 = New ListViewItem(aryStr)
                        ListView1.Items.Add(Liste1)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function


    ''' <summary>
    ''' Reads a pipe-separated file into ListView2 the same way Fill_TreeView does, falling back to
    ''' textfile2 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste2 As ListViewItem
        Fill_TreeView2 = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim SR As StreamReader
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        aryStr = strOutput.Split(sSeperator)
                        Liste2 = New ListViewItem(aryStr)
                        ListView2.Items.Add(Liste2)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try

    End Function


    ''' <summary>
    ''' Reads a pipe-separated file into ListView3 the same way Fill_TreeView does, falling back to
    ''' textfile3 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste3 As ListViewItem
        Fill_TreeView3 = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim SR As StreamReader
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        aryStr = strOutput.Split(sSeperator)
                        Liste3 = New ListViewItem(aryStr)
                        ListView3.Items.Add(Liste3)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads a pipe-separated file into ListView4 the same way Fill_TreeView does, falling back to
    ''' textfile4 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste4 As ListViewItem
        Fill_TreeView4 = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            Dim SR As StreamReader
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        aryStr = strOutput.Split(sSeperator)
                        Liste4 = New ListViewItem(aryStr)
                        ListView4.Items.Add(Liste4)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Reads a pipe-separated file into ListView5 the same way Fill_TreeView does, falling back to
    ''' textfile5 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste5 As ListViewItem
        Fill_TreeView5 = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            Dim SR As StreamReader
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        aryStr = strOutput.Split(sSeperator)
                        Liste5 = New ListViewItem(aryStr)
                        ListView5.Items.Add(Liste5)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Reads a pipe-separated file into ListView6 the same way Fill_TreeView does, falling back to
    ''' textfile6 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                           Optional ByVal sSeperator As String = "|") As Boolean

        Dim sLines As New ArrayList
        Dim strOutput As String
        Dim aryStr() As String
        Dim Liste6 As ListViewItem
        Fill_TreeView6 = False
        Try
            strOutput = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            Dim SR As StreamReader
            SR = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do Until strOutput Is Nothing
                    strOutput = SR.ReadLine()
                    If Not strOutput Is Nothing Then

                        aryStr = strOutput.Split(sSeperator)
                        Liste6 = New ListViewItem(aryStr)
                        ListView6.Items.Add(Liste6)

                    End If
                Loop
                SR.Close()


            End If
            Fill_TreeView6 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Scores the typed answer, builds one record in ListView1 from the form fields, clears the
    ''' fields, and rewrites the results file. The record must be built before the fields are
    ''' cleared.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is shown whatever the outcome.
        ReponseOk.Text = Tampon1Ok.Text

        If k = 0 Then
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If

        ' The texts are compared as typed, with no trimming, so "5 " against "5" counts as wrong.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer keeps Timer1_Tick from reaching zero later and adding a second,
            ' timed-out record for the same question.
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
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the limit minus the remaining count: limit 60 with Chrono at 42
            ' gives 18. CDbl throws InvalidCastException if either text is not numeric.
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)

        End If

        ' One test uses = and the other <>, so exactly one of the two blocks runs per click.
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
            ' Wrong answers take observation and points from outcome row 1, but the time limit
            ' still comes from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)

        End If
        'Ajout dans le fichier
        If ListView1.Items.Count = 0 Then
            ' Both branches of the Count test add an identical row, so the test does not change
            ' what is saved.
            Dim liste11 As ListViewItem
            liste11 = ListView1.Items.Add(DateDuJour.Text)
            liste11.SubItems.Add(NomUtilisateur.Text)
            liste11.SubItems.Add(MatiereFait.Text)
            liste11.SubItems.Add(LessonFait.Text)
            liste11.SubItems.Add(NiveauFait.Text)
            liste11.SubItems.Add(OperationFait.Text)

            ' The typed answer is UTF-8 encoded and DES-encrypted, using the same fixed byte array
            ' as both key and IV. It is then stored as Base64, which never contains "|" or line
            ' breaks. Equal answers therefore always give equal stored text, and reading one back
            ' needs the same literal.
            Dim reponseConvertir As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim ClefCoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descService As New System.Security.Cryptography.DESCryptoServiceProvider()
            descService.Key = ClefCoder
            descService.IV = ClefCoder
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = descService.CreateEncryptor()
            Dim sortieConvertir As Byte() = encryptor.TransformFinalBlock(reponseConvertir, 0, reponseConvertir.Length)
            reponseCoder = System.Convert.ToBase64String(sortieConvertir)

            ' Column 6 is the encrypted typed answer. Column 7, added next, is the encrypted
            ' expected answer.
            liste11.SubItems.Add(reponseCoder)

            Dim ReponseOkConvertir As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim ClefOkCoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descOkService As New System.Security.Cryptography.DESCryptoServiceProvider()
            descOkService.Key = ClefOkCoder
            descOkService.IV = ClefOkCoder
            Dim Okencryptor As System.Security.Cryptography.ICryptoTransform = descOkService.CreateEncryptor()
            Dim sortieOkConvertir As Byte() = Okencryptor.TransformFinalBlock(ReponseOkConvertir, 0, ReponseOkConvertir.Length)
            reponseOkCoder = System.Convert.ToBase64String(sortieOkConvertir)

            liste11.SubItems.Add(reponseOkCoder)

            ' EnonceFait and ReponseEnonce are stored as plain text. A "|" or line break typed
            ' into an answer would shift or split the columns when the file is read back.
            liste11.SubItems.Add(EnonceFait.Text)
            liste11.SubItems.Add(ReponseEnonce.Text)
            liste11.SubItems.Add(Observation.Text)
            liste11.SubItems.Add(Temps.Text)
            liste11.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill columns 13 and 14, bringing the row to the 15 columns the
            ' save loop reads.
            liste11.SubItems.Add(Reste.Text)
            liste11.SubItems.Add(ResteOk.Text)

            liste11 = Nothing
        Else

            ' Same 15-column row as the other branch, built field for field.
            Dim liste12 As ListViewItem
            liste12 = ListView1.Items.Add(DateDuJour.Text)
            liste12.SubItems.Add(NomUtilisateur.Text)
            liste12.SubItems.Add(MatiereFait.Text)
            liste12.SubItems.Add(LessonFait.Text)
            liste12.SubItems.Add(NiveauFait.Text)
            liste12.SubItems.Add(OperationFait.Text)

            Dim reponseConvertir As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim ClefCoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descService As New System.Security.Cryptography.DESCryptoServiceProvider()
            descService.Key = ClefCoder
            descService.IV = ClefCoder
            Dim encryptor As System.Security.Cryptography.ICryptoTransform = descService.CreateEncryptor()
            Dim sortieConvertir As Byte() = encryptor.TransformFinalBlock(reponseConvertir, 0, reponseConvertir.Length)
            reponseCoder = System.Convert.ToBase64String(sortieConvertir)

            liste12.SubItems.Add(reponseCoder)

            Dim ReponseOkConvertir As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim ClefOkCoder As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descOkService As New System.Security.Cryptography.DESCryptoServiceProvider()
            descOkService.Key = ClefOkCoder
            descOkService.IV = ClefOkCoder
            Dim Okencryptor As System.Security.Cryptography.ICryptoTransform = descOkService.CreateEncryptor()
            Dim sortieOkConvertir As Byte() = Okencryptor.TransformFinalBlock(ReponseOkConvertir, 0, ReponseOkConvertir.Length)
            reponseOkCoder = System.Convert.ToBase64String(sortieOkConvertir)

            liste12.SubItems.Add(reponseOkCoder)

            liste12.SubItems.Add(EnonceFait.Text)
            liste12.SubItems.Add(ReponseEnonce.Text)
            liste12.SubItems.Add(Observation.Text)
            liste12.SubItems.Add(Temps.Text)
            liste12.SubItems.Add(Point.Text)
            liste12.SubItems.Add(Reste.Text)
            liste12.SubItems.Add(ResteOk.Text)

            liste12 = Nothing


        End If
        'Reinitialisation
        DateDuJour.Text = Date.Now
        ' The record is already in ListView1, so clearing the fields now does not change what is
        ' saved.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing a non-empty Reponse raises TextChanged, which enables BtnReponse again.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        'Sauvegarde dans le fichier
        Dim Resultat2 As System.IO.StreamWriter
        ' This StreamWriter constructor overwrites the file. The whole history in ListView1 is
        ' written back each time, so rows not loaded at startup are not kept.
        Resultat2 = New StreamWriter(textfile1)

        For Each rslt As ListViewItem In ListView1.Items
            ' SubItems(1) to SubItems(14) are read from every row, including rows loaded at
            ' startup. Any row with fewer than 15 columns throws here.
            Resultat2.WriteLine(rslt.Text + "|" + rslt.SubItems(1).Text + "|" + rslt.SubItems(2).Text + "|" + rslt.SubItems(3).Text + "|" + rslt.SubItems(4).Text + "|" + rslt.SubItems(5).Text + "|" + rslt.SubItems(6).Text + "|" + rslt.SubItems(7).Text + "|" + rslt.SubItems(8).Text + "|" + rslt.SubItems(9).Text + "|" + rslt.SubItems(10).Text + "|" + rslt.SubItems(11).Text + "|" + rslt.SubItems(12).Text + "|" + rslt.SubItems(13).Text + "|" + rslt.SubItems(14).Text)
        Next
        Resultat2.Close()
        ' This must stay after the fields are cleared, because clearing Reponse re-enables the
        ' button through Reponse_TextChanged.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts the next question: restarts the countdown from the full limit and redraws a question
    ''' exactly as the Load handler does.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        ' Chrono goes back to the limit in column 2 of outcome row 0, whatever the previous
        ' question left.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim Fig As Integer
        Randomize()
        Fig = Int(1 * (Rnd() + 0))

        If Fig = 0 Then
            Figure.Image = Image.FromFile("" + ListView6.Items(0).SubItems(1).Text + "")
            AB = Int(70 * (Rnd() + 0)) + 10
            i = ListView5.Items.Count
            ' Same draw as at load. The new index may repeat the previous question, since nothing
            ' excludes it.
            i = Int(i * (Rnd() + 0))
            C1QuestionSymetrie = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text
            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text

        End If


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        ' The answer box opens, but BtnReponse stays disabled until its text changes.
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub


End Class
