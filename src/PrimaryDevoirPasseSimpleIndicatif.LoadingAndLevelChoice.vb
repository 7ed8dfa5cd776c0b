' Sets up a timed passé simple conjugation exercise on a form. On load it reads five
' pipe-separated text files into five ListViews, fills the level list, and leaves the controls
' waiting for a level. Choosing a level starts Timer1 and sets Chrono from the options file. It
' then draws one random question row, builds the question text from that row's first field plus
' three level-specific fields, and stores the level's answer field in Tampon1Ok. The field i
' carries the drawn row index between Load and the level handler, and Load must have filled
' ListView4 and ListView5 before a level is chosen.
Imports System.IO
Partial Public Class PrimaryDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row index into ListView5 of the current question. It is 0 during Load, so Load reads the
    ''' first question row, and each level choice overwrites it with a random index.
    ''' </summary>
    Private i As Integer

    ''' <summary>
    ''' The controls are declared WithEvents so that Handles clauses, such as the one on NiveauFait
    ''' below, can attach to their events.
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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' The five fills must run first, because the last lines of Load read rows from ListView2,
    ''' ListView3 and ListView5. Each fill reports failure only through its unused return value, so
    ''' a missing file leaves its ListView empty and the indexed reads below throw.
    ''' </summary>
    Private Sub PrimaryDevoirPasseSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        'Remplissage de l'administration
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName

        'Remplissage de la Matière
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName

        'Remplissage du  de la Lecon
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        'Remplissage des TempsOperation, Question
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        'Remplissage de la Question
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleIndicatif.txt")

        ' The insertion order fixes the SelectedIndex values 0 to 4 that
        ' Niveau_SelectedIndexChanged tests. Reordering these entries changes which block of
        ' question columns each label reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ' Waiting state: the result pictures and texts, the timer display and Reste are hidden,
        ' masquer is shown, and the answer box and both buttons are disabled until a level is
        ' picked.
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

        DateDuJour.Text = CStr(Date.Now)

        NomUtilisateur.Text = Identification.Login.Text
        ' These read row 1 column 0 of the subject file and row 9 column 1 of the lesson file.
        ' Matiere.txt therefore needs at least two lines, and Lecon.txt at least ten with two
        ' fields on the tenth, or Load throws.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(9).SubItems(1).Text
        ' i is still 0 here, so the first question row is loaded before any level is picked, and
        ' an empty question file makes Load throw.
        QuestionPasseSimpleIndicatif = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line split on "|". The first
    ''' field becomes the item text and the rest its subitems, so "a|b|c" yields item "a" with
    ''' subitems "b" and "c". Rows are appended and never cleared, so a second call duplicates them.
    ''' Returns True when the file was read to the end, and False when any exception occurs, which
    ''' is swallowed.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SlineArray() As String
        Dim Options As New ArrayList
        Dim Bretour As Boolean = False
        Dim Item As ListViewItem
        Dim SourceFile As StreamReader
        Dim Sline As String
        Dim e As Exception

        Try
            Sline = ""
            ' An empty path falls back to textfile1; the other four fill functions fall back to
            ' textfile2 to textfile5 the same way.
            If Len(sPath) = 0 Then
                ' es wird der Pfad des Programms und die hier angegebene Datei verwendet.
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so every file is split on "|" whatever
            ' the caller passes.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' the Catch turns it into a False return.
            SourceFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' die Ansicht der ListView wird eingestellt.
                Me.ListView1.View = View.Details
                ' es sollen Gitterlinien angezeigt werden.
                Me.ListView1.GridLines = True
                ' es soll als ganze Zeile markiert werden.
                Me.ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, and the inner check keeps that final
                ' Nothing from being split. An empty line still adds a row with one empty field.
                Do
                    Sline = SourceFile.ReadLine
                    If Not Sline Is Nothing Then
                        SlineArray = Sline.Split(CType(sSeperator, Char))
                        Item = New ListViewItem(SlineArray)
                        Me.ListView1.Items.Add(Item)
                    End If
                Loop Until Sline Is Nothing
                SourceFile.Close()
            End If

            ' Reached only if nothing above threw; otherwise Bretour keeps its initial False.
            Bretour = True
        Catch e
        End Try
        Return Bretour
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, filling ListView2, whose row 1 gives the subject name shown by
    ''' Load.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SlineArray() As String
        Dim Options As New ArrayList
        Dim Bretour As Boolean = False
        Dim Item As ListViewItem
        Dim SourceFile As StreamReader
        Dim Sline As String
        Dim e As Exception

        Try
            Sline = ""
            If Len(sPath) = 0 Then
                ' es wird der Pfad des Programms und die hier angegebene Datei verwendet.
                sPath = textfile2
            End If
            sSeperator = "|"
            SourceFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' die Ansicht der ListView wird eingestellt.
                Me.ListView2.View = View.Details
                ' es sollen Gitterlinien angezeigt werden.
                Me.ListView2.GridLines = True
                ' es soll als ganze Zeile markiert werden.
                Me.ListView2.FullRowSelect = True

                Do
                    Sline = SourceFile.ReadLine
                    If Not Sline Is Nothing Then
                        SlineArray = Sline.Split(CType(sSeperator, Char))
                        Item = New ListViewItem(SlineArray)
                        Me.ListView2.Items.Add(Item)
                    End If
                Loop Until Sline Is Nothing
                SourceFile.Close()
            End If

            Bretour = True
        Catch e
        End Try
        Return Bretour
    End Function

    ''' <summary>
    ''' Same steps, filling ListView3, whose row 9 gives the lesson name shown by Load.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SlineArray() As String
        Dim Options As New ArrayList
        Dim Bretour As Boolean = False
        Dim Item As ListViewItem
        Dim SourceFile As StreamReader
        Dim Sline As String
        Dim e As Exception

        Try
            Sline = ""
            If Len(sPath) = 0 Then
                ' es wird der Pfad des Programms und die hier angegebene Datei verwendet.
                sPath = textfile3
            End If
            sSeperator = "|"
            SourceFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' die Ansicht der ListView wird eingestellt.
                Me.ListView3.View = View.Details
                ' es sollen Gitterlinien angezeigt werden.
                Me.ListView3.GridLines = True
                ' es soll als ganze Zeile markiert werden.
                Me.ListView3.FullRowSelect = True

                Do
                    Sline = SourceFile.ReadLine
                    If Not Sline Is Nothing Then
                        SlineArray = Sline.Split(CType(sSeperator, Char))
                        Item = New ListViewItem(SlineArray)
                        Me.ListView3.Items.Add(Item)
                    End If
                Loop Until Sline Is Nothing
                SourceFile.Close()
            End If

            Bretour = True
        Catch e
        End Try
        Return Bretour
    End Function

    ''' <summary>
    ''' Same steps, filling ListView4; column 2 of its first row is the starting Chrono value for
    ''' every level.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SlineArray() As String
        Dim Options As New ArrayList
        Dim Bretour As Boolean = False
        Dim Item As ListViewItem
        Dim SourceFile As StreamReader
        Dim Sline As String
        Dim e As Exception

        Try
            Sline = ""
            If Len(sPath) = 0 Then
                ' es wird der Pfad des Programms und die hier angegebene Datei verwendet.
                sPath = textfile4
            End If
            sSeperator = "|"
            SourceFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' die Ansicht der ListView wird eingestellt.
                Me.ListView4.View = View.Details
                ' es sollen Gitterlinien angezeigt werden.
                Me.ListView4.GridLines = True
                ' es soll als ganze Zeile markiert werden.
                Me.ListView4.FullRowSelect = True

                Do
                    Sline = SourceFile.ReadLine
                    If Not Sline Is Nothing Then
                        SlineArray = Sline.Split(CType(sSeperator, Char))
                        Item = New ListViewItem(SlineArray)
                        Me.ListView4.Items.Add(Item)
                    End If
                Loop Until Sline Is Nothing
                SourceFile.Close()
            End If

            Bretour = True
        Catch e
        End Try
        Return Bretour
    End Function

    ''' <summary>
    ''' Same steps, filling ListView5 with question rows. A row needs at least 21 fields for level 4
    ''' to read it without throwing.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim SlineArray() As String
        Dim Options As New ArrayList
        Dim Bretour As Boolean = False
        Dim Item As ListViewItem
        Dim SourceFile As StreamReader
        Dim Sline As String
        Dim e As Exception

        Try
            Sline = ""
            If Len(sPath) = 0 Then
                ' es wird der Pfad des Programms und die hier angegebene Datei verwendet.
                sPath = textfile5
            End If
            sSeperator = "|"
            SourceFile = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' die Ansicht der ListView wird eingestellt.
                Me.ListView5.View = View.Details
                ' es sollen Gitterlinien angezeigt werden.
                Me.ListView5.GridLines = True
                ' es soll als ganze Zeile markiert werden.
                Me.ListView5.FullRowSelect = True

                Do
                    Sline = SourceFile.ReadLine
                    If Not Sline Is Nothing Then
                        SlineArray = Sline.Split(CType(sSeperator, Char))
                        Item = New ListViewItem(SlineArray)
                        Me.ListView5.Items.Add(Item)
                    End If
                Loop Until Sline Is Nothing
                SourceFile.Close()
            End If

            Bretour = True
        Catch e
        End Try
        Return Bretour
    End Function

    ''' <summary>
    ''' Sets up one question for the chosen level. The five If blocks have the same shape and differ
    ''' in the number ranges and the question columns they read. Column 0 is always the prefix, and
    ''' the three following columns plus the answer column are 1-3 and 4 for level 0, 5-7 and 8 for
    ''' level 1, 9-11 and 12 for level 2, 13-15 and 16 for level 3, and 17-19 and 20 for level 4. A
    ''' SelectedIndex of -1 matches no block and changes nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim nombre As Integer

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' The countdown value comes from column 2 of the first ListView4 row, read as text and
            ' the same for every level.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so repeated choices draw different
            ' numbers and rows.
            Randomize()
            ' Level 0 makes Nombre1 an exact multiple of Nombre2. For example, Rnd 0.37 gives
            ' nombre Int(7.4) = 7, Rnd 0.514 gives Nombre2 Int(51.4) + 1 = 52, and Nombre1 becomes
            ' 364. Nombre1 ranges from 0 to 19 × 100 = 1900.
            nombre = Int(20 * Rnd())

            Nombre2.Text = Int(100 * Rnd()) + 1


            Nombre1.Text = (CDbl(Nombre2.Text) * nombre)

            ' Int(Count * Rnd()) yields 0 to Count - 1, so 10 question lines give 0 to 9 and
            ' the last line can be drawn. A single line always gives 0, and an empty file makes
            ' Items(i) throw.
            i = ListView5.Items.Count
            i = Int(i * Rnd())

            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' The parts are joined with no separator added, so any spacing between them must
            ' already be in the file fields.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text &
                            QuestionPasseSimpleIndicatif.SubItems(1).Text &
                            QuestionPasseSimpleIndicatif.SubItems(2).Text &
                            QuestionPasseSimpleIndicatif.SubItems(3).Text

            ' Column 4 is this level's answer field and is kept in Tampon1Ok, while the user's
            ' entry box Reponse is cleared below.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Only the answer box is enabled; both buttons stay disabled when the question
            ' appears.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling NiveauFait stops another level from being chosen while this question runs;
            ' nothing in this file enables it again.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""


        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Levels 1 to 4 draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently,
            ' so unlike level 0, Nombre1 need not be a multiple of Nombre2.
            Nombre1.Text = (Int(10000 * Rnd()))

            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd())

            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 1 reads columns 5 to 7 after the prefix, and column 8 as its answer.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text &
                            QuestionPasseSimpleIndicatif.SubItems(5).Text &
                            QuestionPasseSimpleIndicatif.SubItems(6).Text &
                            QuestionPasseSimpleIndicatif.SubItems(7).Text

            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only level 1 shows and enables Reste; the other levels hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 to 4 also make both buttons visible, which level 0 leaves unchanged.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""


        End If

        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = (Int(10000 * Rnd()))

            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd())

            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 2 reads columns 9 to 11 after the prefix, and column 12 as its answer.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text &
                            QuestionPasseSimpleIndicatif.SubItems(9).Text &
                            QuestionPasseSimpleIndicatif.SubItems(10).Text &
                            QuestionPasseSimpleIndicatif.SubItems(11).Text

            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(12).Text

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

        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = (Int(10000 * Rnd()))

            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd())

            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 3 reads columns 13 to 15 after the prefix, and column 16 as its answer.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text &
                            QuestionPasseSimpleIndicatif.SubItems(13).Text &
                            QuestionPasseSimpleIndicatif.SubItems(14).Text &
                            QuestionPasseSimpleIndicatif.SubItems(15).Text

            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(16).Text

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

        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = (Int(10000 * Rnd()))

            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd())

            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 4 reads columns 17 to 19 and answer column 20, the highest index used. A
            ' question row with fewer than 21 fields throws here.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text &
                            QuestionPasseSimpleIndicatif.SubItems(17).Text &
                            QuestionPasseSimpleIndicatif.SubItems(18).Text &
                            QuestionPasseSimpleIndicatif.SubItems(19).Text

            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(20).Text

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

End Class
