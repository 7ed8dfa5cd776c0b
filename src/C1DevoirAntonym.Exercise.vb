Imports System.Drawing.Image

Imports System.Drawing.Printing

Imports System.Runtime.InteropServices

Imports System.Security.Cryptography
Imports System.Text
Imports System.IO


Partial Public Class C1DevoirAntonym
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads five bar-separated files under chemin into ListView1 to ListView5, then starts the
    ''' first question at once. ListView1 holds the saved history, ListView2 and ListView3 supply
    ''' the subject and lesson shown, ListView4 holds the allotment, result texts and points, and
    ''' ListView5 holds the questions. The question setup here matches BtnOperation_Click, so the
    ''' form opens with the timer already running.
    ''' </summary>
    Private Sub C1DevoirAntonym_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'La partie suivante permet de remplir le ListView1 do_l'on tire la date du jour, le nom de l'utilisateur et les resultatss des questions  qui sont sauvegardés ds un fichier

        'Remplissage du ListView en attendant de comprendre
        Me.Text = My.Application.Info.AssemblyName
        ' Each loader only appends rows and reports its own errors in a message box, so Load
        ' carries on after a failed file. The fixed row indexes below then throw on an empty list.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirAntonym.txt", "|")

        'Chargement ds ComboNiveau
        NiveauFait.Items.Add("Antonyms")
        'Valorisation de ces objets

        NiveauFait.Text = NiveauFait.Items(0)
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
        DateDuJour.Text = Date.Now()
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from ListView2 row 2, column 0, and the lesson from ListView3 row 1,
        ' column 2. Both depend on the line order of Matiere.txt and Lecon.txt.
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(1).SubItems(2).Text
        ' This reads the row at whatever i holds before the random draw below replaces it, so an
        ' empty ListView5 already throws here.
        EnglishQuestionDevoirAntonym = ListView5.Items(i)



        Timer1.Start()
        ' Chrono starts from ListView4 row 0, column 2, the same allotment later used to compute
        ' Temps.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim De1 As Integer


        ' Randomize reseeds Rnd from the system timer before the draws.
        Randomize()
        ' De1 ranges from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is a multiple of Nombre2
        ' from 0 to 1900. For example, 7 × 3 gives 21.
        De1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * De1

        'Remarque: Quand un tirage de l'aleas est fait les autres lignes ne servent plus a rien
        'Donc je propose de faire copier/coller a partir d'ici sur tout les autres exercices_a faire
        i = ListView5.Items.Count

        ' Rnd is below 1, so the index runs from 0 to Count - 1. For example, 8 rows and Rnd = 0.9
        ' give row 7.
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirAntonym = ListView5.Items(i)

        ' The question shows columns 0 and 1. Column 3 is the expected answer, kept in Tampon1Ok
        ' for comparison in BtnReponse_Click and for display on timeout.
        OperationFait.Text = (EnglishQuestionDevoirAntonym.SubItems(0).Text + EnglishQuestionDevoirAntonym.SubItems(1).Text)
        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text
        'Fin Remarque

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' masquer was shown earlier in this handler and is hidden again once a question is on
        ' screen.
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
    ''' Reads the saved results file line by line into ListView1, one row per line split on the bar
    ''' character, and returns True when done. A missing file leaves the list empty and still
    ''' returns True. Any read error shows in a message box, and the function then returns False,
    ''' the default of a Boolean function never assigned. The separator argument is ignored because
    ''' it is reset to a bar.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim sData As String = ""
        Dim bFill As Boolean = False
        Dim objItem As ListViewItem

        Try
            ' Check File path
            If Len(sPath) = 0 Then sPath = textfile1


            sSeperator = "|"

            ' Check File exist
            If System.IO.File.Exists(sPath) = True Then
                'Si le fichier existe on le charge d'abord dans la listView1
                Dim sr As New System.IO.StreamReader(sPath)

                With ListView1
                    ' Details view is what shows the sub-items as columns.
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    ' ReadLine returns Nothing at end of file. The test inside skips that last
                    ' Nothing, and the loop condition then ends the loop.
                    sData = sr.ReadLine()
                    If sData Is Nothing = False Then
                        ' Each field becomes one column in order. A saved 15-field line gives Text
                        ' plus 14 sub-items, but an empty line gives a one-column row, which makes
                        ' the later save loop throw on SubItems(1).
                        Dim arrSplit() As String = sData.Split(sSeperator)
                        objItem = New ListViewItem(arrSplit)
                        ListView1.Items.Add(objItem)
                    End If

                Loop While sData Is Nothing = False

                sr.Close()
            End If

            Fill_TreeView = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Loads Matiere.txt into ListView2 the same way, with textfile2 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim sData As String = ""
        Dim bFill As Boolean = False
        Dim objItem As ListViewItem

        Try
            ' Check File path
            If Len(sPath) = 0 Then sPath = textfile2


            sSeperator = "|"

            ' The reader is opened before the File.Exists test. A missing file therefore raises
            ' FileNotFoundException, which the Catch shows, leaving ListView2 empty and the result
            ' False.
            Dim sr As New System.IO.StreamReader(sPath)

            ' Check File exist
            If System.IO.File.Exists(sPath) = True Then
                'Si le fichier existe on le charge d'abord dans la listView2

                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sData = sr.ReadLine()
                    If sData Is Nothing = False Then
                        Dim arrSplit() As String = sData.Split(sSeperator)
                        objItem = New ListViewItem(arrSplit)
                        ListView2.Items.Add(objItem)
                    End If

                Loop While sData Is Nothing = False

                sr.Close()
            End If

            Fill_TreeView2 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function
    'Fin Fill_TreeView

    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim sData As String = ""
        Dim bFill As Boolean = False
        Dim objItem As ListViewItem

        Try
            ' Check File path
            If Len(sPath) = 0 Then sPath = textfile3


            sSeperator = "|"

            ' The same ordering applies to ListView3. Load later reads row 1, column 2, so
            ' Lecon.txt needs at least two lines and at least three fields on the second.
            Dim sr As New System.IO.StreamReader(sPath)

            ' Check File exist
            If System.IO.File.Exists(sPath) = True Then
                'Si le fichier existe on le charge d'abord dans la listView3

                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sData = sr.ReadLine()
                    If sData Is Nothing = False Then
                        Dim arrSplit() As String = sData.Split(sSeperator)
                        objItem = New ListViewItem(arrSplit)
                        ListView3.Items.Add(objItem)
                    End If

                Loop While sData Is Nothing = False

                sr.Close()
            End If

            Fill_TreeView3 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function
    'Fin Fill_TreeView

    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim sData As String = ""
        Dim bFill As Boolean = False
        Dim objItem As ListViewItem

        Try
            ' Check File path
            If Len(sPath) = 0 Then sPath = textfile4


            sSeperator = "|"

            ' ListView4 needs at least two lines. Row 0 gives the observation, points and time
            ' allotment for a correct answer, and row 1 the observation and points for a wrong
            ' answer or timeout.
            Dim sr As New System.IO.StreamReader(sPath)

            ' Check File exist
            If System.IO.File.Exists(sPath) = True Then
                'Si le fichier existe on le charge d'abord dans la listView4

                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sData = sr.ReadLine()
                    If sData Is Nothing = False Then
                        Dim arrSplit() As String = sData.Split(sSeperator)
                        objItem = New ListViewItem(arrSplit)
                        ListView4.Items.Add(objItem)
                    End If

                Loop While sData Is Nothing = False

                sr.Close()
            End If

            Fill_TreeView4 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function
    'Fin Fill_TreeView

    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim sData As String = ""
        Dim bFill As Boolean = False
        Dim objItem As ListViewItem

        Try
            ' Check File path
            If Len(sPath) = 0 Then sPath = textfile5


            sSeperator = "|"

            ' Each line of the questions file becomes one ListView5 row and needs at least four
            ' fields, because columns 0 to 3 are read as the question parts and the expected
            ' answer.
            Dim sr As New System.IO.StreamReader(sPath)

            ' Check File exist
            If System.IO.File.Exists(sPath) = True Then
                'Si le fichier existe on le charge d'abord dans la listView5

                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do
                    sData = sr.ReadLine()
                    If sData Is Nothing = False Then
                        Dim arrSplit() As String = sData.Split(sSeperator)
                        objItem = New ListViewItem(arrSplit)
                        ListView5.Items.Add(objItem)
                    End If

                Loop While sData Is Nothing = False

                sr.Close()
            End If

            Fill_TreeView5 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function
    'Fin Fill_TreeView


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Scores the typed answer against Tampon1Ok, using ListView4 row 0 for a correct answer
        ' and row 1 for a wrong one. It then appends a result row to ListView1 and rewrites
        ' textfile1. ReponseOk is filled first so both statements below can show the expected
        ' answer.
        ReponseOk.Text = Tampon1Ok.Text

        ' EnonceFait joins question columns 1 and 2 with the typed answer, and ReponseEnonce joins
        ' them with the expected answer, so the two saved statements differ only in their ending.
        EnonceFait.Text = (EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + Reponse.Text)

        ReponseEnonce.Text = (EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + ReponseOk.Text)

        ' The comparison is on the whole text, so leading or trailing spaces count as a mismatch.
        ' Exactly one of this block and the block below runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first keeps Timer1_Tick from reaching zero and recording a second
            ' row for the same question.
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
            ' BtnOperation is re-enabled so the next question can be drawn.
            BtnOperation.Enabled = True


            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Subtraction converts both texts to numbers. For example, an allotment of 30 with
            ' Chrono at 12 gives 18.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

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
            Reponse.Enabled = False

            ' A wrong answer takes its observation and points from row 1, the same row a timeout
            ' uses.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

        End If


        ' Both branches append the same 15-column row. A layout change has to be made in each and
        ' kept in step with the 15 fields written below.
        If ListView1.Items.Count = 0 Then
            Dim newItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            newItem.SubItems.Add(NomUtilisateur.Text)
            newItem.SubItems.Add(MatiereFait.Text)
            newItem.SubItems.Add(LessonFait.Text)
            newItem.SubItems.Add(NiveauFait.Text)
            newItem.SubItems.Add(OperationFait.Text)

            Dim Quasanex As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

            ' The fixed 8-character ASCII string gives the 8 bytes DES requires. It serves as both
            ' key and IV, so equal answers encrypt to equal Base64 text.
            Dim clef_BinaireUSE As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim DESReponse As New DESCryptoServiceProvider
            DESReponse.Key = clef_BinaireUSE
            DESReponse.IV = clef_BinaireUSE

            Dim Coder As ICryptoTransform = DESReponse.CreateEncryptor()

            ' TransformFinalBlock pads to a multiple of 8 bytes. A 5-byte answer gives 8 bytes (12
            ' Base64 characters), and a 10-byte answer gives 16 bytes (24 characters).
            Dim ConversionBinaire As Byte() = Coder.TransformFinalBlock(Quasanex, 0, Quasanex.Length)

            reponseCoder = Convert.ToBase64String(ConversionBinaire)

            newItem.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted with the same key and IV, so both columns decode
            ' the same way.
            Dim Quasanex2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim clef_BinaireUSE2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim DESReponse2 As New DESCryptoServiceProvider
            DESReponse2.Key = clef_BinaireUSE2
            DESReponse2.IV = clef_BinaireUSE2

            Dim Coder2 As ICryptoTransform = DESReponse2.CreateEncryptor()

            Dim ConversionBinaire2 As Byte() = Coder2.TransformFinalBlock(Quasanex2, 0, Quasanex2.Length)

            reponseOkCoder = Convert.ToBase64String(ConversionBinaire2)

            newItem.SubItems.Add(reponseOkCoder)


            ' The two statements follow the encrypted columns, then observation, time and points,
            ' with Reste and ResteOk as columns 13 and 14.
            newItem.SubItems.Add(EnonceFait.Text)
            newItem.SubItems.Add(ReponseEnonce.Text)

            newItem.SubItems.Add(Observation.Text)
            newItem.SubItems.Add(Temps.Text)
            newItem.SubItems.Add(Point.Text)
            newItem.SubItems.Add(Reste.Text)
            newItem.SubItems.Add(ResteOk.Text)

            newItem = Nothing

        Else
            Dim newItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            newItem.SubItems.Add(NomUtilisateur.Text)
            newItem.SubItems.Add(MatiereFait.Text)
            newItem.SubItems.Add(LessonFait.Text)
            newItem.SubItems.Add(NiveauFait.Text)
            newItem.SubItems.Add(OperationFait.Text)

            Dim Quasanex As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

            Dim clef_BinaireUSE As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim DESReponse As New DESCryptoServiceProvider
            DESReponse.Key = clef_BinaireUSE
            DESReponse.IV = clef_BinaireUSE

            Dim Coder As ICryptoTransform = DESReponse.CreateEncryptor()

            Dim ConversionBinaire As Byte() = Coder.TransformFinalBlock(Quasanex, 0, Quasanex.Length)

            reponseCoder = Convert.ToBase64String(ConversionBinaire)

            newItem.SubItems.Add(reponseCoder)

            Dim Quasanex2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim clef_BinaireUSE2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim DESReponse2 As New DESCryptoServiceProvider
            DESReponse2.Key = clef_BinaireUSE2
            DESReponse2.IV = clef_BinaireUSE2

            Dim Coder2 As ICryptoTransform = DESReponse2.CreateEncryptor()

            Dim ConversionBinaire2 As Byte() = Coder2.TransformFinalBlock(Quasanex2, 0, Quasanex2.Length)

            reponseOkCoder = Convert.ToBase64String(ConversionBinaire2)

            newItem.SubItems.Add(reponseOkCoder)

            newItem.SubItems.Add(EnonceFait.Text)
            newItem.SubItems.Add(ReponseEnonce.Text)
            newItem.SubItems.Add(Observation.Text)
            newItem.SubItems.Add(Temps.Text)
            newItem.SubItems.Add(Point.Text)
            newItem.SubItems.Add(Reste.Text)
            newItem.SubItems.Add(ResteOk.Text)

            newItem = Nothing

        End If

        ' DateDuJour gets a fresh timestamp because it becomes the first column of the next
        ' recorded row.
        DateDuJour.Text = Date.Now()
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse may raise Reponse_TextChanged and re-enable BtnReponse, so the disable
        ' at the end of this handler must stay after it.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' A StreamWriter opened on a path overwrites textfile1, so the whole history in ListView1
        ' is rewritten on every answer.
        Dim tx As New System.IO.StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            ' Columns 0 to 14 are joined with bars. A row with fewer than 15 columns, such as one
            ' loaded from a short line, throws here. A bar inside any field adds columns on
            ' reload.
            tx.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
        Next
        tx.Close()
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a new question as the end of Load does. It restarts Chrono from the allotment, picks a
    ''' random ListView5 row, stores its expected answer in Tampon1Ok and unlocks Reponse.
    ''' BtnOperation is disabled until an answer or a timeout records the attempt, so only one
    ''' question is active at a time.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim De3 As Integer

        Randomize()
        ' De3 ranges from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is between 0 and 1900. For
        ' example, 12 × 5 gives 60.
        De3 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * De3

        i = ListView5.Items.Count
        ' This picks a row from 0 to Count - 1. With an empty ListView5 the index is 0, and
        ' Items(0) throws.
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirAntonym = ListView5.Items(i)
        OperationFait.Text = (EnglishQuestionDevoirAntonym.SubItems(0).Text + EnglishQuestionDevoirAntonym.SubItems(1).Text)

        Tampon1Ok.Text = EnglishQuestionDevoirAntonym.SubItems(3).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        ' If Reponse still held text, clearing it below raises Reponse_TextChanged and enables
        ' BtnReponse again.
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
    ''' Counts down by one per tick by converting Chrono's text to a number and back. A start of
    ''' "30" reaches 0 after 30 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1

        ' Only an exact zero ends the question. An allotment of 0 or less steps past zero, and the
        ' timer keeps running.
        If Chrono.Text = 0.0 Then
            Timer1.Stop()

            ' On timeout the expected answer is revealed, and the statements end with the partial
            ' typed text and the correct answer.
            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = (EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + Reponse.Text)

            ReponseEnonce.Text = (EnglishQuestionDevoirAntonym.SubItems(1).Text + EnglishQuestionDevoirAntonym.SubItems(2).Text + ReponseOk.Text)


            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' A timeout is scored with ListView4 row 1, like a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full allotment.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)


            ' This builds the same 15-column row as BtnReponse_Click, including whatever was typed
            ' before time ran out.
            If ListView1.Items.Count = 0 Then
                Dim newItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                newItem.SubItems.Add(NomUtilisateur.Text)
                newItem.SubItems.Add(MatiereFait.Text)
                newItem.SubItems.Add(LessonFait.Text)
                newItem.SubItems.Add(NiveauFait.Text)
                newItem.SubItems.Add(OperationFait.Text)

                Dim Quasanex As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                ' The same 8-byte key and IV are used as in BtnReponse_Click, so rows recorded on
                ' timeout decode like the others.
                Dim clef_BinaireUSE As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim DESReponse As New DESCryptoServiceProvider
                DESReponse.Key = clef_BinaireUSE
                DESReponse.IV = clef_BinaireUSE

                Dim Coder As ICryptoTransform = DESReponse.CreateEncryptor()

                ' The typed text is padded to whole 8-byte blocks before Base64 encoding.
                Dim ConversionBinaire As Byte() = Coder.TransformFinalBlock(Quasanex, 0, Quasanex.Length)

                reponseCoder = Convert.ToBase64String(ConversionBinaire)

                newItem.SubItems.Add(reponseCoder)

                Dim Quasanex2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim clef_BinaireUSE2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim DESReponse2 As New DESCryptoServiceProvider
                DESReponse2.Key = clef_BinaireUSE2
                DESReponse2.IV = clef_BinaireUSE2

                Dim Coder2 As ICryptoTransform = DESReponse2.CreateEncryptor()

                Dim ConversionBinaire2 As Byte() = Coder2.TransformFinalBlock(Quasanex2, 0, Quasanex2.Length)

                reponseOkCoder = Convert.ToBase64String(ConversionBinaire2)

                newItem.SubItems.Add(reponseOkCoder)

                newItem.SubItems.Add(EnonceFait.Text)
                newItem.SubItems.Add(ReponseEnonce.Text)
                newItem.SubItems.Add(Observation.Text)
                newItem.SubItems.Add(Temps.Text)
                newItem.SubItems.Add(Point.Text)
                newItem.SubItems.Add(Reste.Text)
                newItem.SubItems.Add(ResteOk.Text)

                newItem = Nothing

            Else
                Dim newItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                newItem.SubItems.Add(NomUtilisateur.Text)
                newItem.SubItems.Add(MatiereFait.Text)
                newItem.SubItems.Add(LessonFait.Text)
                newItem.SubItems.Add(NiveauFait.Text)
                newItem.SubItems.Add(OperationFait.Text)

                Dim Quasanex As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)

                Dim clef_BinaireUSE As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim DESReponse As New DESCryptoServiceProvider
                DESReponse.Key = clef_BinaireUSE
                DESReponse.IV = clef_BinaireUSE

                Dim Coder As ICryptoTransform = DESReponse.CreateEncryptor()

                Dim ConversionBinaire As Byte() = Coder.TransformFinalBlock(Quasanex, 0, Quasanex.Length)

                reponseCoder = Convert.ToBase64String(ConversionBinaire)

                newItem.SubItems.Add(reponseCoder)

                Dim Quasanex2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim clef_BinaireUSE2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

                Dim DESReponse2 As New DESCryptoServiceProvider
                DESReponse2.Key = clef_BinaireUSE2
                DESReponse2.IV = clef_BinaireUSE2

                Dim Coder2 As ICryptoTransform = DESReponse2.CreateEncryptor()

                Dim ConversionBinaire2 As Byte() = Coder2.TransformFinalBlock(Quasanex2, 0, Quasanex2.Length)

                reponseOkCoder = Convert.ToBase64String(ConversionBinaire2)

                newItem.SubItems.Add(reponseOkCoder)

                newItem.SubItems.Add(EnonceFait.Text)
                newItem.SubItems.Add(ReponseEnonce.Text)
                newItem.SubItems.Add(Observation.Text)
                newItem.SubItems.Add(Temps.Text)
                newItem.SubItems.Add(Point.Text)
                newItem.SubItems.Add(Reste.Text)
                newItem.SubItems.Add(ResteOk.Text)

                newItem = Nothing

            End If

            ' Fields are reset for the next question, and DateDuJour gets a new timestamp.
            DateDuJour.Text = Date.Now()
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

            ' The file is overwritten with every row of ListView1; any row shorter than 15 columns
            ' throws in the loop.
            Dim tx As New System.IO.StreamWriter(textfile1)

            For Each item As ListViewItem In ListView1.Items
                tx.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
            Next
            tx.Close()
            ' BtnReponse is disabled after Reponse is cleared above, so a change event from the
            ' clear cannot leave it on.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub


    ''' <summary>
    ''' Any change to the answer text, typed or set by code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
