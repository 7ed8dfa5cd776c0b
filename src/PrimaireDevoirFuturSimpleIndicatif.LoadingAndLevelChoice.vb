' Runs a timed French future-simple conjugation drill. On load it reads five pipe-delimited text
' files into five ListViews, fills the level list with five verb categories and puts the controls
' into a waiting state. Choosing a level draws a random row from the question bank in ListView5.
' It builds the prompt from that row's first column plus three columns tied to the level, puts the
' expected answer in Tampon1Ok, starts Timer1 and sets Chrono to a time value read from ListView4.
' The field i carries the drawn row index from the load step to the level handler, and all five
' loaders must finish before any fixed row is read.
Partial Public Class PrimaireDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its item order sets SelectedIndex 0 to 4, which the level handler maps to column groups of
    ''' the question rows.
    ''' </summary>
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
    ''' <summary>
    ''' Filled from GestionDevoirPrimaire.txt, one row per line, by Fill_TreeView.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from Matiere.txt; its row 1, column 0 supplies the subject shown in MatiereFait.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Filled from Lecon.txt; its row 7, column 1 supplies the lesson shown in LessonFait.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Filled from OptionResultat.txt; its row 0, column 2 is copied into Chrono each time a level
    ''' starts.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question bank filled from QuestionFuturSimpleIndicatif.txt; every level reads column 0 plus
    ''' four more columns of one row, up to column 20, so each row needs at least 21 fields.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Index of the question row last taken from ListView5; it is 0 during load and is redrawn at
    ''' random on each level choice.
    ''' </summary>
    Dim i As Integer

    Private Sub PrimaireDevoirFuturSimpleIndicatif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The loaders must run before the fixed-row reads below, which would throw on a ListView
        ' with too few rows; a loader that fails returns False, and that result is ignored here.
        Fill_TreeView((chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"))

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2((chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"))

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3((chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"))

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4((chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"))

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5((chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFuturSimpleIndicatif.txt"))

        ' The order of these five entries must match the SelectedIndex branches in
        ' Niveau_SelectedIndexChanged.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ' Waiting state: feedback, timer display and answer controls stay hidden or disabled until
        ' a level is chosen, and masquer stays visible.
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
        ' Fixed positions: row 1, column 0 of the subject list and row 7, column 1 of the lesson
        ' list; a shorter file makes these indexers throw and ends the load handler here.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(7).SubItems(1).Text

        ' Because i is still 0, the first question row is preselected; an empty question file
        ' makes this line throw.
        QuestionFuturSimpleIndicatif = ListView5.Items(i)

    End Sub
    ''' <summary>
    ''' Appends one ListView1 row per line of the file at sPath and returns True, or returns False
    ''' if opening or reading throws. The separator argument is overwritten with "|", so only the
    ''' pipe is ever used. An empty sPath falls back to textfile1. For example, the line "a|b|c"
    ''' becomes a row whose text is "a" with subitems "b" and "c", and a blank line becomes a row
    ''' with empty text. Calling it twice adds the rows twice, since the list is never cleared.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyElements() As String
        Dim alFiles As New ArrayList
        Dim lviX As ListViewItem
        Dim tr As IO.StreamReader
        Dim TextLine As String
        Dim ex As Exception
        Try
            TextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' the function returns False with ListView1 unchanged.
            tr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at end of file, which both skips the last add and
                ' ends the loop.
                Do
                    TextLine = tr.ReadLine()
                    If TextLine IsNot Nothing Then
                        MyElements = TextLine.Split(sSeperator)
                        lviX = New ListViewItem(MyElements)
                        ListView1.Items.Add(lviX)
                    End If
                Loop Until TextLine Is Nothing
                tr.Close()
            End If
            Fill_TreeView = True
        Catch ex
            Fill_TreeView = False
        End Try
    End Function

    ''' <summary>
    ''' Same routine as Fill_TreeView, writing into ListView2 and falling back to textfile2 when
    ''' sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyElements() As String
        Dim alFiles As New ArrayList
        Dim lviX As ListViewItem
        Dim tr As IO.StreamReader
        Dim TextLine As String
        Dim ex As Exception
        Try
            TextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            tr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    TextLine = tr.ReadLine()
                    If TextLine IsNot Nothing Then
                        MyElements = TextLine.Split(sSeperator)
                        lviX = New ListViewItem(MyElements)
                        ListView2.Items.Add(lviX)
                    End If
                Loop Until TextLine Is Nothing
                tr.Close()
            End If
            Fill_TreeView2 = True
        Catch ex
            Fill_TreeView2 = False
        End Try
    End Function

    ''' <summary>
    ''' Same routine as Fill_TreeView, writing into ListView3 and falling back to textfile3 when
    ''' sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyElements() As String
        Dim alFiles As New ArrayList
        Dim lviX As ListViewItem
        Dim tr As IO.StreamReader
        Dim TextLine As String
        Dim ex As Exception
        Try
            TextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            tr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    TextLine = tr.ReadLine()
                    If TextLine IsNot Nothing Then
                        MyElements = TextLine.Split(sSeperator)
                        lviX = New ListViewItem(MyElements)
                        ListView3.Items.Add(lviX)
                    End If
                Loop Until TextLine Is Nothing
                tr.Close()
            End If
            Fill_TreeView3 = True
        Catch ex
            Fill_TreeView3 = False
        End Try
    End Function

    ''' <summary>
    ''' Same routine as Fill_TreeView, writing into ListView4 and falling back to textfile4 when
    ''' sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyElements() As String
        Dim alFiles As New ArrayList
        Dim lviX As ListViewItem
        Dim tr As IO.StreamReader
        Dim TextLine As String
        Dim ex As Exception
        Try
            TextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            tr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    TextLine = tr.ReadLine()
                    If TextLine IsNot Nothing Then
                        MyElements = TextLine.Split(sSeperator)
                        lviX = New ListViewItem(MyElements)
                        ListView4.Items.Add(lviX)
                    End If
                Loop Until TextLine Is Nothing
                tr.Close()
            End If
            Fill_TreeView4 = True
        Catch ex
            Fill_TreeView4 = False
        End Try
    End Function
    ''' <summary>
    ''' Same routine as Fill_TreeView, writing into ListView5 and falling back to textfile5 when
    ''' sPath is empty; these rows form the question bank the level handler draws from.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim MyElements() As String
        Dim alFiles As New ArrayList
        Dim lviX As ListViewItem
        Dim tr As IO.StreamReader
        Dim TextLine As String
        Dim ex As Exception
        Try
            TextLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            tr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    TextLine = tr.ReadLine()
                    If TextLine IsNot Nothing Then
                        MyElements = TextLine.Split(sSeperator)
                        lviX = New ListViewItem(MyElements)
                        ListView5.Items.Add(lviX)
                    End If
                Loop Until TextLine Is Nothing
                tr.Close()
            End If
            Fill_TreeView5 = True
        Catch ex
            Fill_TreeView5 = False
        End Try
    End Function

    ''' <summary>
    ''' Each of the five branches starts Timer1, loads the time value, draws a random question row
    ''' and resets the answer controls. They differ in the column group used and in whether Reste is
    ''' shown. Level k reads columns 4k+1 to 4k+3 for the prompt and column 4k+4 for the expected
    ''' answer; for example, level 2 uses columns 9, 10 and 11 and then 12. The branches use
    ''' separate If blocks, but only the one matching SelectedIndex runs.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Dim Question As Integer
            Randomize()
            ' Question ranges from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is a multiple of
            ' Nombre2. For example, Rnd values 0.5 and 0.3 give Question 10, Nombre2 31 and
            ' Nombre1 310; the text "31" is converted to a number for the multiplication.
            Question = Int(20 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            Nombre1.Text = Nombre2.Text * Question

            i = ListView5.Items.Count()
            ' Rnd returns values in [0, 1), so i falls in 0 to Count-1; with 12 rows and Rnd 0.95,
            ' 11.4 truncates to 11. With no rows, i is 0 and the lookup on the next line throws.
            i = Int(i * Rnd()) + 0
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' The prompt joins column 0 with columns 1 to 3 and adds no separators, so any spacing
            ' must come from the file itself.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(1).Text & QuestionFuturSimpleIndicatif.SubItems(2).Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text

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
            ' Disabling the level list stops a second selection from drawing another question
            ' through this handler.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            ' Unlike level 0, Nombre1 here is drawn on its own from 0 to 9999 rather than derived
            ' from Nombre2.
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count()
            i = Int(i * Rnd()) + 0
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 1 reads prompt columns 5 to 7 and takes the expected answer from column 8.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(5).Text & QuestionFuturSimpleIndicatif.SubItems(6).Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only level 1 shows and enables Reste; every other branch hides it.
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
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count()
            i = Int(i * Rnd()) + 0
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 2 reads prompt columns 9 to 11 and takes the expected answer from column 12.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(9).Text & QuestionFuturSimpleIndicatif.SubItems(10).Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(12).Text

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
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count()
            i = Int(i * Rnd()) + 0
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 3 reads prompt columns 13 to 15 and takes the expected answer from column 16.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(13).Text & QuestionFuturSimpleIndicatif.SubItems(14).Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(16).Text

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
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count()
            i = Int(i * Rnd()) + 0
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 4 reads prompt columns 17 to 19 and takes the expected answer from column 20,
            ' the highest column any level reads.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(17).Text & QuestionFuturSimpleIndicatif.SubItems(18).Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(20).Text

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
