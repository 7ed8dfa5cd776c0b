Imports System.IO
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Text


Partial Public Class PrimaireDevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens. It fills five list views from pipe-separated files under the
    ''' folder held in chemin, then reads fixed cells from them, so every later handler assumes
    ''' those lists are already populated.
    ''' </summary>
    Private Sub PrimaireDevoirAntoSynoHomo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sNomApp As String
        sNomApp = My.Application.Info.AssemblyName
        Me.Text = sNomApp

        Dim sPath As String
        ' ListView1 receives the history of recorded answers; BtnReponse_Click appends to it and
        ' writes it back to textfile1.
        sPath = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        Dim sSeparator As String
        sSeparator = "|"

        ' The Boolean result is ignored here, and Fill_TreeView shows nothing on failure, so an
        ' unreadable history file just leaves ListView1 empty.
        Call Fill_TreeView(sPath, sSeparator)

        sNomApp = My.Application.Info.AssemblyName
        Me.Text = sNomApp

        Dim sPath2 As String
        ' Matiere.txt fills ListView2; only row index 1, column 0 is read below, for MatiereFait.
        sPath2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        Dim sSeparator2 As String
        sSeparator2 = "|"

        Call Fill_TreeView2(sPath2, sSeparator2)

        sNomApp = My.Application.Info.AssemblyName
        Me.Text = sNomApp


        Dim sPath3 As String
        ' Lecon.txt fills ListView3; only row index 2, column 1 is read below, for LessonFait.
        sPath3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        Dim sSeparator3 As String
        sSeparator3 = "|"

        Call Fill_TreeView3(sPath3, sSeparator3)

        sNomApp = My.Application.Info.AssemblyName
        Me.Text = sNomApp

        Dim sPath4 As String
        ' OptionResultat.txt fills ListView4. Row 0 gives the observation, points and starting
        ' time for a correct answer, and row 1 gives the observation and points for a wrong one.
        ' The file therefore needs two lines, the first with at least three fields.
        sPath4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        Dim sSeparator4 As String
        sSeparator4 = "|"

        Call Fill_TreeView4(sPath4, sSeparator4)

        sNomApp = My.Application.Info.AssemblyName
        Me.Text = sNomApp

        Dim sPath5 As String
        ' Question bank for ListView5. The three levels read columns 0 to 4, 5 to 10 and 11 to 16,
        ' so each line needs at least 17 fields.
        sPath5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"
        Dim sSeparator5 As String
        sSeparator5 = "|"

        Call Fill_TreeView5(sPath5, sSeparator5)

        ' Insertion order matters: the handlers branch on SelectedIndex 0, 1 and 2, so reordering
        ' or inserting items changes which column group each level uses.
        NiveauFait.Items.Add("Antonyme")
        NiveauFait.Items.Add("Homonyme")
        NiveauFait.Items.Add("Synonyme")


        ' Initial state: all feedback is hidden, masquer is shown, and answer entry stays disabled
        ' until a level is chosen.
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

        ' Date.Now is turned into text with the current culture's format; that text becomes the
        ' first column of each recorded row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These fixed indexes throw ArgumentOutOfRangeException if Matiere.txt has fewer than two
        ' lines, or if Lecon.txt has fewer than three lines or its third line has no separator.
        ' The throw stops the rest of Load.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(1).Text

        ' ListView5.Items(i) throws if the question file produced no row at that index.
        QuestionAntoSynoHomo = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads the file line by line and turns each line into one ListViewItem appended to ListView1;
    ''' items already in the list are kept. It returns True only when no exception occurs. Unlike
    ''' the other four loaders, its Catch block is empty, so failures are silent.
    ''' </summary>
    Private Function Fill_TreeView( _
  Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeparator As String = "|" _
  ) As Boolean
        Dim sProject As String()
        Dim alTemp As New ArrayList
        Dim bResult As Boolean = False
        Dim itmItemList As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String

        ' An empty sPath falls back to textfile1. The separator argument is always overwritten
        ' with "|", so callers cannot pass a different one.
        Try
            ' initialize
            sLine = ""

            ' Check dafault path
            If Len(sPath) = 0 Then sPath = textfile1

            ' default separator
            sSeparator = "|"

            ' check if file exists
            sr = New StreamReader(sPath)

            ' The StreamReader constructor above already throws for a missing file, which lands in
            ' the Catch with bResult still False. This test is therefore only reached for a file
            ' that opened.
            If System.IO.File.Exists(sPath) Then
                With ListView1

                    ' Details view is what makes the subitems appear as columns next to the item
                    ' text.
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                ' ReadLine returns Nothing at end of file; the inner test keeps that from becoming
                ' a row, and the loop condition then stops. An empty line splits into a
                ' one-element array, so it adds a row whose single column is empty.
                Do

                    ' get line
                    sLine = sr.ReadLine()

                    If Not sLine Is Nothing Then
                        ' split the line on the separator
                        sProject = sLine.Split(New Char() {CChar(sSeparator)})

                        ' The first field becomes the item text and the rest become subitems. For
                        ' example, "a||c" gives "a", "" and "c", so empty fields keep the later
                        ' column positions fixed.
                        itmItemList = New ListViewItem(sProject)

                        ' add them to litview
                        ListView1.Items.Add(itmItemList)
                    End If

                    ' keep running till file ends
                Loop Until sLine Is Nothing

                ' close the read stream
                sr.Close()


            End If
            bResult = True
        Catch excError As Exception


        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Same procedure as Fill_TreeView, but it fills ListView2, falls back to textfile2, and shows
    ''' the exception message in a message box before returning False.
    ''' </summary>
    Private Function Fill_TreeView2( _
  Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeparator As String = "|" _
  ) As Boolean
        Dim sProject As String()
        Dim alTemp As New ArrayList
        Dim bResult As Boolean = False
        Dim itmItemList As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String

        Try
            ' initialize
            sLine = ""

            ' Check dafault path
            If Len(sPath) = 0 Then sPath = textfile2

            ' default separator
            sSeparator = "|"

            ' check if file exists
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView2

                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do

                    ' get line
                    sLine = sr.ReadLine()

                    If Not sLine Is Nothing Then
                        ' split the line on the separator
                        sProject = sLine.Split(New Char() {CChar(sSeparator)})

                        itmItemList = New ListViewItem(sProject)

                        ' add them to litview
                        ListView2.Items.Add(itmItemList)
                    End If

                    ' keep running till file ends
                Loop Until sLine Is Nothing

                ' close the read stream
                sr.Close()


            End If
            bResult = True
        Catch excError As Exception
            MsgBox(excError.Message)

        End Try
        Return bResult
    End Function


    ''' <summary>
    ''' Same procedure for ListView3, falling back to textfile3 and reporting errors in a message
    ''' box.
    ''' </summary>
    Private Function Fill_TreeView3( _
  Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeparator As String = "|" _
  ) As Boolean
        Dim sProject As String()
        Dim alTemp As New ArrayList
        Dim bResult As Boolean = False
        Dim itmItemList As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String

        Try
            ' initialize
            sLine = ""

            ' Check dafault path
            If Len(sPath) = 0 Then sPath = textfile3

            ' default separator
            sSeparator = "|"

            ' check if file exists
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView3

                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do

                    ' get line
                    sLine = sr.ReadLine()

                    If Not sLine Is Nothing Then
                        ' split the line on the separator
                        sProject = sLine.Split(New Char() {CChar(sSeparator)})

                        itmItemList = New ListViewItem(sProject)

                        ' add them to litview
                        ListView3.Items.Add(itmItemList)
                    End If

                    ' keep running till file ends
                Loop Until sLine Is Nothing

                ' close the read stream
                sr.Close()


            End If
            bResult = True
        Catch excError As Exception
            MsgBox(excError.Message)

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Same procedure for ListView4, falling back to textfile4; the rows loaded here supply the
    ''' scoring values used by both handlers below.
    ''' </summary>
    Private Function Fill_TreeView4( _
 Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
 Optional ByVal sSeparator As String = "|" _
 ) As Boolean
        Dim sProject As String()
        Dim alTemp As New ArrayList
        Dim bResult As Boolean = False
        Dim itmItemList As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String

        Try
            ' initialize
            sLine = ""

            ' Check dafault path
            If Len(sPath) = 0 Then sPath = textfile4

            ' default separator
            sSeparator = "|"

            ' check if file exists
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView4

                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do

                    ' get line
                    sLine = sr.ReadLine()

                    If Not sLine Is Nothing Then
                        ' split the line on the separator
                        sProject = sLine.Split(New Char() {CChar(sSeparator)})

                        itmItemList = New ListViewItem(sProject)

                        ' add them to litview
                        ListView4.Items.Add(itmItemList)
                    End If

                    ' keep running till file ends
                Loop Until sLine Is Nothing

                ' close the read stream
                sr.Close()


            End If
            bResult = True
        Catch excError As Exception
            MsgBox(excError.Message)

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Same procedure for ListView5, falling back to textfile5; the rows loaded here are the
    ''' question records picked at random for each round.
    ''' </summary>
    Private Function Fill_TreeView5( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeparator As String = "|" _
       ) As Boolean
        Dim sProject As String()
        Dim alTemp As New ArrayList
        Dim bResult As Boolean = False
        Dim itmItemList As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String

        Try
            ' initialize
            sLine = ""

            ' Check dafault path
            If Len(sPath) = 0 Then sPath = textfile5

            ' default separator
            sSeparator = "|"

            ' check if file exists
            sr = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView5

                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do

                    ' get line
                    sLine = sr.ReadLine()

                    If Not sLine Is Nothing Then
                        ' split the line on the separator
                        sProject = sLine.Split(New Char() {CChar(sSeparator)})

                        itmItemList = New ListViewItem(sProject)

                        ' add them to litview
                        ListView5.Items.Add(itmItemList)
                    End If

                    ' keep running till file ends
                Loop Until sLine Is Nothing

                ' close the read stream
                sr.Close()


            End If
            bResult = True
        Catch excError As Exception
            MsgBox(excError.Message)

        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Choosing a level starts a round. It starts Timer1, sets the countdown text from
    ''' OptionResultat row 0, column 2, and picks a random question. It then shows the prompt,
    ''' stores the expected answer in Tampon1Ok, and locks the level selector until BtnReponse_Click
    ''' unlocks it. The three branches differ only in their column group and in whether Reste is
    ''' shown.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim choix As Integer
            ' Randomize reseeds Rnd from the system timer, so successive rounds draw different
            ' values.
            Randomize()
            ' Rnd returns a value in [0,1), so choix ranges over 0 to 19 and Nombre2 over 1 to
            ' 100. For example, Rnd 0.5 gives choix 10 and Rnd 0.37 gives Nombre2 38. Nombre1 then
            ' becomes "380" through implicit text-to-number conversion.
            choix = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * choix

            i = ListView5.Items.Count
            ' Scaling the count by Rnd and truncating yields an index from 0 to count−1; for
            ' example, count 12 and Rnd 0.9 give Int(10.8) = 10. An empty ListView5 gives 0, and
            ' Items(0) then throws.
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)

            ' For level 0 the prompt is columns 0 and 1 joined, and column 4 is the expected
            ' answer; BtnReponse_Click later reuses columns 1, 2 and 3 to build the full sentence.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text + QuestionAntoSynoHomo.SubItems(1).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text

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

        End If

        ' Level 1 follows the same flow with columns 5, 6 and 7 as the prompt and column 10 as the
        ' answer. It is the only level that shows and enables Reste.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)

            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(7).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 2 follows the same flow with columns 11, 12 and 13 as the prompt and column 16 as
        ' the answer; Reste stays hidden.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)

            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(13).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(16).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Scores the typed answer and builds two full sentences, one ending with the typed answer and
    ''' one with the expected answer. It then records a 15-column row in ListView1 and rewrites the
    ''' whole list to textfile1. Scoring runs only when SelectedIndex is 0 to 2, but a row is
    ''' recorded either way.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The sentence is column 2, then column 1, then column 3, then the answer.
            ' ReponseEnonce uses the same prefix with the expected answer, so the two sentences
            ' differ only at their end.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text + QuestionAntoSynoHomo.SubItems(1).Text + QuestionAntoSynoHomo.SubItems(3).Text + Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text + QuestionAntoSynoHomo.SubItems(1).Text + QuestionAntoSynoHomo.SubItems(3).Text + ReponseOk.Text

            ' Plain text comparison with no trimming, so a trailing space in the typed answer
            ' makes it count as wrong.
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


                ' A correct answer takes its observation and points from OptionResultat row 0.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Elapsed time is the starting value minus what Chrono shows now, with both texts
                ' converted implicitly to numbers; for example, 60 − 45 = 15. Non-numeric text in
                ' either one throws InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If


            ' A wrong answer takes its observation and points from row 1. The time still uses row
            ' 0, column 2, because both outcomes share the same starting value.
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

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 builds its sentence from columns 8, 6 and 9, mirroring the pattern of level
            ' 0.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(9).Text + ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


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
                NiveauFait.Enabled = True
                Reponse.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 builds its sentence from columns 14, 12 and 15.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(15).Text + Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(15).Text + ReponseOk.Text
            ' This level compares against ReponseOk rather than Tampon1Ok. ReponseOk was just
            ' copied from Tampon1Ok, so the outcome matches the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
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
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If


            If Reponse.Text <> ReponseOk.Text Then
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

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

        End If

        ' Both branches build identical rows; the count test does not change what is recorded, so
        ' any edit to one branch must be mirrored in the other.
        If Me.ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            item = Me.ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)

            item.SubItems.Add(MatiereFait.Text)

            item.SubItems.Add(LessonFait.Text)

            item.SubItems.Add(NiveauFait.Text)

            item.SubItems.Add(OperationFait.Text)

            ' Each answer is encrypted with DES, using the UTF-8 bytes of the same 8-character
            ' literal as both key and IV; 8 bytes is the DES key size. The result is then
            ' Base64-encoded. With the default PKCS7 padding, a 3-byte answer pads to one 8-byte
            ' block and gives 12 Base64 characters. Because the key and IV are fixed, equal texts
            ' always give identical output.
            Dim reponseByte, reponseByteOk As Byte()
            Dim reponseClef, reponseClefOk As Byte()
            Dim reponseCrypte, reponseCrypteOk As Byte()
            Dim tCrypto As System.Security.Cryptography.ICryptoTransform
            Dim yCrypto As System.Security.Cryptography.ICryptoTransform

            reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            reponseClef = System.Text.Encoding.UTF8.GetBytes("abcde123")

            With New System.Security.Cryptography.DESCryptoServiceProvider
                .Key = reponseClef
                .IV = reponseClef
                tCrypto = .CreateEncryptor
            End With

            reponseCrypte = tCrypto.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            ' reponseCoder and reponseOkCoder are class fields, so the last encoded values remain
            ' after this handler returns.
            reponseCoder = System.Convert.ToBase64String(reponseCrypte)
            item.SubItems.Add(reponseCoder)

            reponseByteOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            reponseClefOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

            With New System.Security.Cryptography.DESCryptoServiceProvider
                .Key = reponseClefOk
                .IV = reponseClefOk
                yCrypto = .CreateEncryptor
            End With

            reponseCrypteOk = yCrypto.TransformFinalBlock(reponseByteOk, 0, reponseByteOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(reponseCrypteOk)
            item.SubItems.Add(reponseOkCoder)


            ' The column order must match the write loop below and the lines Fill_TreeView reads
            ' back. The order is: date, user, subject, lesson, level, question, the two encoded
            ' answers, the two sentences, observation, time, points, Reste and ResteOk.
            item.SubItems.Add(EnonceFait.Text)

            item.SubItems.Add(ReponseEnonce.Text)


            item.SubItems.Add(Observation.Text)

            item.SubItems.Add(Temps.Text)

            item.SubItems.Add(Point.Text)

            item.SubItems.Add(Reste.Text)

            item.SubItems.Add(ResteOk.Text)

            item = Nothing

        Else
            ' Same row construction as the first branch, producing the same 15 columns in the same
            ' order.
            Dim item As ListViewItem
            item = Me.ListView1.Items.Add(DateDuJour.Text)

            item.SubItems.Add(NomUtilisateur.Text)

            item.SubItems.Add(MatiereFait.Text)

            item.SubItems.Add(LessonFait.Text)

            item.SubItems.Add(NiveauFait.Text)

            item.SubItems.Add(OperationFait.Text)

            Dim reponseByte, reponseByteOk As Byte()
            Dim reponseClef, reponseClefOk As Byte()
            Dim reponseCrypte, reponseCrypteOk As Byte()
            Dim tCrypto As System.Security.Cryptography.ICryptoTransform
            Dim yCrypto As System.Security.Cryptography.ICryptoTransform

            reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            reponseClef = System.Text.Encoding.UTF8.GetBytes("abcde123")

            With New System.Security.Cryptography.DESCryptoServiceProvider
                .Key = reponseClef
                .IV = reponseClef
                tCrypto = .CreateEncryptor
            End With

            reponseCrypte = tCrypto.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            reponseCoder = System.Convert.ToBase64String(reponseCrypte)
            item.SubItems.Add(reponseCoder)

            reponseByteOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            reponseClefOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

            With New System.Security.Cryptography.DESCryptoServiceProvider
                .Key = reponseClefOk
                .IV = reponseClefOk
                yCrypto = .CreateEncryptor
            End With

            reponseCrypteOk = yCrypto.TransformFinalBlock(reponseByteOk, 0, reponseByteOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(reponseCrypteOk)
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

        ' Refreshes the date and user for the next record and clears the per-round fields, so the
        ' next level choice starts from empty inputs.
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

        ' Opening a StreamWriter on a path overwrites the file, so the whole of ListView1,
        ' including rows loaded at startup, is rewritten on every submission. The loop reads
        ' SubItems up to index 14, so every row needs 15 columns, and a field containing "|" would
        ' split into extra columns on the next load.
        Dim fs As New StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            fs.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" &
                         itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" &
                         itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" &
                         itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" &
                         itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
        Next
        fs.Close()


        ' Disables submission right after recording, so the same round cannot add a second row.
        BtnReponse.Enabled = False

    End Sub

End Class
