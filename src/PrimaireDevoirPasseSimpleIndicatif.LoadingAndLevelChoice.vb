' Runs a passé simple conjugation drill form. On load it reads five pipe-separated text files into
' five list views, fills the level combo box with five verb categories and hides the result
' widgets. Picking a level starts Timer1, takes the time limit from the options list and draws a
' random row from ListView5. That row's prompt is shown in OperationFait and its expected answer
' goes into Tampon1Ok. The level index decides which group of columns in the row is read. The Load
' steps must therefore have filled the lists, with enough rows and columns, before any level is
' picked.
Partial Public Class PrimaireDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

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
    ''' Index of the current question row in ListView5, shared between Load and the level handler.
    ''' At load it is still 0, so Load reads the first question row.
    ''' </summary>
    Dim i As Integer

    Private Sub PrimaireDevoirPasseSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        ' The five files are loaded in sequence, each under the common base path chemin. Any
        ' Fill_TreeView failure is swallowed and only returns False, so Load carries on with
        ' whatever rows were read.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleIndicatif.txt")

        ' The order of these entries sets SelectedIndex 0 to 4, which Niveau_SelectedIndexChanged
        ' maps to column groups of the question file. Reordering them changes which columns each
        ' category reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ' Starts in the waiting state: answer input and buttons are disabled, result images and
        ' texts are hidden, and masquer is shown until a level is picked.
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
        ' Shows the current date and time converted to text with the machine's culture format.
        DateDuJour.Text = Date.Now()
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least two rows in ListView2; the text of the second row is used. With fewer
        ' rows this throws out of Load, since Load has no Try block.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text

        ' Needs at least ten rows in ListView3, each with a second column; the tenth row's second
        ' field becomes the lesson name.
        LessonFait.Text = ListView3.Items(9).SubItems(1).Text

        ' Uses i, which is 0 here, so Load also fails unless QuestionPasseSimpleIndicatif.txt gave
        ' at least one row.
        QuestionPasseSimpleIndicatif = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1. Each line is split on "|", so "a|b|c" becomes
    ''' an item with text "a" and subitems "b" and "c". Returns True if the read completes and False
    ''' if any exception is caught.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim strArray() As String
        Dim liste As New ArrayList
        Fill_TreeView = False
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String

        Try
            temp = ""

            ' An empty path falls back to textfile1. The default only applies when the argument is
            ' omitted, and every caller here passes a full path.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is always replaced by "|", so passing another separator has
            ' no effect.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here. The
            ' Catch then leaves the result False and ListView1 untouched.
            sr = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Rows are appended without clearing the list first, so calling this twice
                ' duplicates every row. An empty line still adds an item, with empty text.
                Do
                    temp = sr.ReadLine()

                    If Not temp Is Nothing Then
                        strArray = temp.Split(sSeperator)
                        ' The first field becomes the item text (SubItems(0)), and later fields
                        ' follow as SubItems(1), SubItems(2) and so on. Callers index these
                        ' positions directly.
                        lvi = New ListViewItem(strArray)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until temp Is Nothing

                sr.Close()
            End If

            ' Reached only when no exception occurred, including the close of the reader.
            Fill_TreeView = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same loading steps as Fill_TreeView but fills ListView2, falling back to textfile2. Load
    ''' reads the second row of this list as the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim strArray() As String
        Dim liste As New ArrayList
        Fill_TreeView2 = False
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String

        Try
            temp = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    temp = sr.ReadLine()

                    If Not temp Is Nothing Then
                        strArray = temp.Split(sSeperator)
                        lvi = New ListViewItem(strArray)
                        ListView2.Items.Add(lvi)
                    End If
                Loop Until temp Is Nothing

                sr.Close()
            End If

            Fill_TreeView2 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same loading steps but fills ListView3, falling back to textfile3. Load needs at least ten
    ''' rows here.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim strArray() As String
        Dim liste As New ArrayList
        Fill_TreeView3 = False
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String

        Try
            temp = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    temp = sr.ReadLine()

                    If Not temp Is Nothing Then
                        strArray = temp.Split(sSeperator)
                        lvi = New ListViewItem(strArray)
                        ListView3.Items.Add(lvi)
                    End If
                Loop Until temp Is Nothing

                sr.Close()
            End If

            Fill_TreeView3 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same loading steps but fills ListView4, falling back to textfile4. The level handler reads
    ''' the third field of its first row as the timer value.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim strArray() As String
        Dim liste As New ArrayList
        Fill_TreeView4 = False
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String

        Try
            temp = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    temp = sr.ReadLine()

                    If Not temp Is Nothing Then
                        strArray = temp.Split(sSeperator)
                        lvi = New ListViewItem(strArray)
                        ListView4.Items.Add(lvi)
                    End If
                Loop Until temp Is Nothing

                sr.Close()
            End If

            Fill_TreeView4 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same loading steps but fills ListView5 with the question rows, falling back to textfile5.
    ''' Each row needs 21 fields, indexes 0 to 20, for every level to work.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim strArray() As String
        Dim liste As New ArrayList
        Fill_TreeView5 = False
        Dim lvi As ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String

        Try
            temp = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    temp = sr.ReadLine()

                    If Not temp Is Nothing Then
                        strArray = temp.Split(sSeperator)
                        lvi = New ListViewItem(strArray)
                        ListView5.Items.Add(lvi)
                    End If
                Loop Until temp Is Nothing

                sr.Close()
            End If

            Fill_TreeView5 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sets up one question for the chosen level. Level k reads the prompt from fields 0, 4k+1,
    ''' 4k+2 and 4k+3 of a random row, and the answer from field 4k+4. For example, level 2 uses
    ''' fields 0, 9, 10 and 11 and answer field 12. Since the combo box is disabled at the end of
    ''' each branch, only one level can be picked from this code.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        Dim Lecon As Integer

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The time limit is the third field of the first option row. The list must not be
            ' empty, or this throws.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) gives 0 to 19. For example, 0.5
            ' gives 10.
            Lecon = Int(20 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            ' Relies on implicit conversion of the text to a number, so Nombre1 is always a
            ' multiple of Nombre2. For example, Lecon 10 and Nombre2 38 give 380; Lecon 0 gives 0.
            Nombre1.Text = Nombre2.Text * Lecon
            ' The index drawn is from 0 to Count - 1. For example, 5 rows give 0 to 4. With no
            ' rows, i stays 0 and the lookup throws.
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' The four fields are joined with no separator, so any spacing must already be inside
            ' the file's fields.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(1).Text & QuestionPasseSimpleIndicatif.SubItems(2).Text & QuestionPasseSimpleIndicatif.SubItems(3).Text
            ' The expected answer is kept in Tampon1Ok for comparison elsewhere; it is not shown
            ' in OperationFait.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(4).Text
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
            ' Locking the combo box keeps the question and timer from being reset while it is
            ' being answered.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Unlike level 0, this branch and the later ones set BtnOperation and BtnReponse visible.
        ' They also draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Uses column group 5 to 7 with answer field 8. For example, a row "Je|..." yields a
            ' prompt starting with "Je" followed by fields 5, 6 and 7.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(5).Text & QuestionPasseSimpleIndicatif.SubItems(6).Text & QuestionPasseSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste; the other branches hide it.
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

        ' Same steps as the previous level but reads fields 9 to 11 and answer field 12 of the
        ' drawn row.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(9).Text & QuestionPasseSimpleIndicatif.SubItems(10).Text & QuestionPasseSimpleIndicatif.SubItems(11).Text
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

        ' Reads fields 13 to 15 with answer field 16. Rows shorter than 17 fields throw here.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(13).Text & QuestionPasseSimpleIndicatif.SubItems(14).Text & QuestionPasseSimpleIndicatif.SubItems(15).Text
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

        ' Last category; reads fields 17 to 19 with answer field 20, so this is the level that
        ' needs the full 21-field rows.
        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(17).Text & QuestionPasseSimpleIndicatif.SubItems(18).Text & QuestionPasseSimpleIndicatif.SubItems(19).Text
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
