Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Partial Public Class C1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ListView2 to ListView6 are filled from text files at load and serve as lookup tables.
    ''' ListView1 holds the log rows that are written back to textfile1.
    ''' </summary>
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
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents AnglesC As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox

    ''' <summary>
    ''' i is the row index of the current question in ListView5. k gates whether BtnReponse_Click
    ''' copies the answers into the statement and solution columns.
    ''' </summary>
    Dim i As Integer
    Dim k As Integer
    ''' <summary>
    ''' Base64 text of the most recently encrypted student answer and expected answer, rebuilt on
    ''' every save.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' AB receives a value from 10 to 79 each time a question is drawn.
    ''' </summary>
    Dim AB As Double

    ''' <summary>
    ''' Loads the log and five lookup tables, then sets the first question and starts the countdown.
    ''' The log loader's result is ignored. If any lookup file fails to load, the form closes before
    ''' its controls are filled.
    ''' </summary>
    Private Sub C1DevoirDroiteSegment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' chemin is concatenated with fixed relative paths. Each file holds one record per line,
        ' with fields separated by "|".
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionDroiteSegment.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|") Then Me.Close() : Exit Sub

        NiveauFait.Items.Add("Droites et segment de droites")
        NiveauFait.Text = CStr(NiveauFait.Items(0))
        ImageRater.Visible = False : ImageTrouver.Visible = False : TexteRater.Visible = False
        TexteTrouver.Visible = False : Chrono.Visible = False : TempsFini.Visible = False
        masquer.Visible = True : BtnOperation.Enabled = False : BtnReponse.Enabled = False
        Reponse.Enabled = False : Reste.Visible = False
        DateDuJour.Text = CStr(System.DateTime.Now)
        NomUtilisateur.Text = Identification.Login.Text


        ' These reads require ListView2 to have at least one row and ListView3 at least twelve
        ' rows; otherwise Load throws an index exception.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(11).SubItems(0).Text
        ' Uses row 0, since i is still 0, until the draw below picks a random row. ListView5 must
        ' therefore contain at least one question.
        C1QuestionDroiteSegment = ListView5.Items(i)
        ' The time limit comes from row 0, column 2 of ListView4, the same cell later used to
        ' compute elapsed time.
        Timer1.Start() : Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim Tirage As Integer
        Randomize()
        ' Rnd() returns a value in [0, 1), so Int(1 * Rnd()) is 0 and the question branch below
        ' runs on every call.
        Tirage = CInt(Int(1 * (Rnd() + 0)))

        If Tirage = 0 Then

            ' The figure path is column 2 of the first row of ListView6.
            Figure.Image = Image.FromFile("" + ListView6.Items(0).SubItems(2).Text + "") ' la figure

            AB = Int(70 * (Rnd() + 0)) + 10

            ' Draws a row index from 0 to Count - 1: with 12 questions, Int(12 * Rnd()) yields
            ' 0..11.
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))

            C1QuestionDroiteSegment = ListView5.Items(i)
            ' Column 0 of a question row is the statement shown to the student. Column 1 is the
            ' exact expected answer, kept hidden in Tampon1Ok.
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text

            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If


        ' Leaves the form ready for an answer: feedback hidden, answer box open, and both buttons
        ' disabled until the student types.
        ImageRater.Visible = False : ImageTrouver.Visible = False : TexteRater.Visible = False
        TexteTrouver.Visible = False : TempsFini.Visible = False : masquer.Visible = False
        Reponse.Enabled = True : BtnOperation.Enabled = False : BtnReponse.Enabled = False : Chrono.Visible = True
        NiveauFait.Enabled = False : Reste.Visible = False

        ReponseOk.Text = "" : Reponse.Text = ""

    End Sub
    ''' <summary>
    ''' Reads the log file into ListView1, one item per line, with the first field as item text and
    ''' the rest as subitems. Returns True after the read. Any exception, including a missing file
    ''' when the reader opens, is swallowed and False is returned with no message.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            ' An empty path falls back to textfile1, and the separator argument is always replaced
            ' by "|".
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is created before the existence test, so a missing file throws here and
            ' goes straight to the Catch block.
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, and the inner check keeps that final
                ' Nothing from being split. An empty line still becomes an item with a single
                ' empty column.
                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView1.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
        End Try
        Return RetValue
    End Function
    ''' <summary>
    ''' Same loader for ListView2, falling back to textfile2. Unlike the log loader, it shows the
    ''' exception message in a critical box before returning False, which makes Load close the form.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView2.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RetValue
    End Function
    ''' <summary>
    ''' Same loader for the lesson list in ListView3, falling back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView3.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RetValue
    End Function
    ''' <summary>
    ''' Same loader for ListView4. Row 0 supplies the success observation, points and time limit;
    ''' row 1 supplies the failure observation and points.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView4.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RetValue
    End Function

    ''' <summary>
    ''' Same loader for the question bank in ListView5: column 0 holds the statement and column 1
    ''' the expected answer.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView5.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RetValue
    End Function
    ''' <summary>
    ''' Same loader for ListView6, whose first row supplies the figure path in column 2.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TrueTextArray As String()
        Dim aList As New ArrayList
        Dim RetValue As Boolean = False
        Dim lstItem As ListViewItem
        Dim v_oStreamReader As StreamReader
        Dim sText As String
        Try
            sText = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            v_oStreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sText = v_oStreamReader.ReadLine
                    If Not sText Is Nothing Then
                        TrueTextArray = sText.Split(sSeperator)
                        lstItem = New ListViewItem(TrueTextArray)
                        ListView6.Items.Add(lstItem)
                    End If
                Loop While Not sText Is Nothing
                v_oStreamReader.Close()
            End If
            RetValue = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RetValue
    End Function

    ''' <summary>
    ''' Scores the typed answer by string comparison with Tampon1Ok, stops the countdown, appends a
    ''' log row and rewrites the whole log file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is revealed whatever the outcome.
        ReponseOk.Text = Tampon1Ok.Text

        ' While k is 0, the student's text and the expected answer are also copied into the
        ' statement and solution columns of the row.
        If k = 0 Then
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
        End If

        ' The whole strings are compared, so an extra space counts as a wrong answer. The two
        ' tests are complementary, so exactly one block runs.
        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False : Reponse.Enabled = False : Reponse2.Enabled = False
            Nombre2.Visible = True
            ImageTrouver.Visible = True : TexteTrouver.Visible = True : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False : Reponse.Enabled = False : BtnOperation.Enabled = True : NiveauFait.Enabled = True
            ' Row 0 of ListView4 gives the success observation and points. Temps is the limit
            ' minus the time remaining: a limit of 60 with Chrono at 45 records 15.
            Observation.Text = ListView4.Items(0).SubItems(0).Text : Point.Text = ListView4.Items(0).SubItems(1).Text : Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If
        If Reponse.Text <> Tampon1Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True : TexteRater.Visible = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False : Reponse.Enabled = False : Reponse2.Enabled = False
            ImageTrouver.Visible = False : TexteTrouver.Visible = False : TempsFini.Visible = False : BtnOperation.Enabled = True : NiveauFait.Enabled = True : Reponse.Enabled = False

            ' Failure uses row 1 of ListView4 for observation and points; elapsed time is computed
            ' the same way.
            Observation.Text = ListView4.Items(1).SubItems(0).Text : Point.Text = ListView4.Items(1).SubItems(1).Text : Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' Both branches build the same fifteen-column row: date, user, subject, lesson, level,
        ' statement, the two encrypted answers, statement and solution copies, observation, time,
        ' points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then

            Dim liste As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            liste.SubItems.Add(NomUtilisateur.Text)
            liste.SubItems.Add(MatiereFait.Text)
            liste.SubItems.Add(LessonFait.Text)
            liste.SubItems.Add(NiveauFait.Text)
            liste.SubItems.Add(OperationFait.Text)

            Dim array, arrayOk, arrayReponse, arrayReponseOk, arraykey As Byte()


            Dim des, des2 As DESCryptoServiceProvider
            Dim encrypt, encrypt2 As ICryptoTransform

            Dim ok As Byte()
            Dim ok2 As Byte()

            array = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The same bytes serve as DES key and IV. With both fixed, equal answers always
            ' encrypt to the same Base64 text.
            arraykey = System.Text.Encoding.UTF8.GetBytes("abcde123")

            des = New DESCryptoServiceProvider
            des.Key = arraykey
            des.IV = arraykey
            encrypt = des.CreateEncryptor
            ok = encrypt.TransformFinalBlock(array, 0, array.Length)

            reponseCoder = Convert.ToBase64String(ok)
            liste.SubItems.Add(reponseCoder)

            arrayOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            arraykey = System.Text.Encoding.UTF8.GetBytes("abcde123")

            des2 = New DESCryptoServiceProvider
            des2.Key = arraykey
            des2.IV = arraykey
            encrypt2 = des2.CreateEncryptor
            ok2 = encrypt2.TransformFinalBlock(arrayOk, 0, arrayOk.Length)

            reponseOkCoder = Convert.ToBase64String(ok2)
            liste.SubItems.Add(reponseOkCoder)


            liste.SubItems.Add(EnonceFait.Text)
            liste.SubItems.Add(ReponseEnonce.Text)
            liste.SubItems.Add(Observation.Text)
            liste.SubItems.Add(Temps.Text)
            liste.SubItems.Add(Point.Text)
            liste.SubItems.Add(Reste.Text)
            liste.SubItems.Add(ResteOk.Text)

            liste = Nothing

        Else

            Dim liste As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            liste.SubItems.Add(NomUtilisateur.Text)
            liste.SubItems.Add(MatiereFait.Text)
            liste.SubItems.Add(LessonFait.Text)
            liste.SubItems.Add(NiveauFait.Text)
            liste.SubItems.Add(OperationFait.Text)

            Dim array, arrayOk, arrayReponse, arrayReponseOk, arraykey As Byte()


            Dim des, des2 As DESCryptoServiceProvider
            Dim encrypt, encrypt2 As ICryptoTransform

            Dim ok As Byte()
            Dim ok2 As Byte()

            array = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            arraykey = System.Text.Encoding.UTF8.GetBytes("abcde123")

            des = New DESCryptoServiceProvider
            des.Key = arraykey
            des.IV = arraykey
            encrypt = des.CreateEncryptor
            ok = encrypt.TransformFinalBlock(array, 0, array.Length)

            reponseCoder = Convert.ToBase64String(ok)
            liste.SubItems.Add(reponseCoder)

            arrayOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            arraykey = System.Text.Encoding.UTF8.GetBytes("abcde123")

            des2 = New DESCryptoServiceProvider
            des2.Key = arraykey
            des2.IV = arraykey
            encrypt2 = des2.CreateEncryptor
            ok2 = encrypt2.TransformFinalBlock(arrayOk, 0, arrayOk.Length)

            reponseOkCoder = Convert.ToBase64String(ok2)
            liste.SubItems.Add(reponseOkCoder)

            liste.SubItems.Add(EnonceFait.Text)
            liste.SubItems.Add(ReponseEnonce.Text)
            liste.SubItems.Add(Observation.Text)
            liste.SubItems.Add(Temps.Text)
            liste.SubItems.Add(Point.Text)
            liste.SubItems.Add(Reste.Text)
            liste.SubItems.Add(ResteOk.Text)

            liste = Nothing

        End If

        ' Resets the header and answer fields for the next attempt, after the row has captured
        ' their values.
        DateDuJour.Text = CStr(System.DateTime.Now)
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = "" : Reponse.Text = "" : ReponseOk.Text = "" : EnonceFait.Text = "" : ReponseEnonce.Text = "" : Observation.Text = "" : Point.Text = "" : Reste.Text = "" : Nombre1.Text = "" : Nombre2.Text = ""

        ' Overwrites textfile1 with every row of ListView1. Using closes the file even if a row
        ' lacks column 14 and the write throws.
        Using sw As New StreamWriter(textfile1)
            For Each ltm As ListViewItem In ListView1.Items
                With sw
                    .WriteLine(ltm.Text + "|" + ltm.SubItems(1).Text + "|" + ltm.SubItems(2).Text + "|" + ltm.SubItems(3).Text + "|" + ltm.SubItems(4).Text + "|" + ltm.SubItems(5).Text + "|" + ltm.SubItems(6).Text + "|" + ltm.SubItems(7).Text + "|" + ltm.SubItems(8).Text + "|" + ltm.SubItems(9).Text + "|" + ltm.SubItems(10).Text + "|" + ltm.SubItems(11).Text + "|" + ltm.SubItems(12).Text + "|" + ltm.SubItems(13).Text + "|" + ltm.SubItems(14).Text)
                End With
            Next
        End Using

        ' BtnOperation was enabled by whichever scoring branch ran, so the next action is drawing
        ' a new question.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Restarts the countdown and draws a new question the same way Load does, then resets the
    ''' feedback and answer controls.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start() : Chrono.Text = ListView4.Items(0).SubItems(2).Text


        Dim Tirage As Integer
        Randomize()
        ' Int(1 * Rnd()) is 0 for every value Rnd returns, so a new question is drawn on each
        ' click.
        Tirage = CInt(Int(1 * (Rnd() + 0)))

        If Tirage = 0 Then

            RemplacerImage(Figure, "" + ListView6.Items(0).SubItems(2).Text + "") ' la figure

            AB = Int(70 * (Rnd() + 0)) + 10

            ' Random row from 0 to Count - 1 of the question bank; an empty bank makes Items(0)
            ' throw.
            i = ListView5.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))

            C1QuestionDroiteSegment = ListView5.Items(i)
            OperationFait.Text = ListView5.Items(i).SubItems(0).Text

            Tampon1Ok.Text = ListView5.Items(i).SubItems(1).Text
        End If

        ImageRater.Visible = False : ImageTrouver.Visible = False : TexteRater.Visible = False
        TexteTrouver.Visible = False : TempsFini.Visible = False : masquer.Visible = False
        ' Reste is enabled but kept hidden, and its text is cleared so no old value reaches the
        ' next log row.
        BtnOperation.Enabled = False : BtnReponse.Enabled = False : Reponse.Enabled = True : Reste.Enabled = True : NiveauFait.Enabled = False : Reste.Visible = False

        Chrono.Visible = True : ReponseOk.Text = "" : Reponse.Text = "" : Reste.Text = ""

    End Sub

End Class
