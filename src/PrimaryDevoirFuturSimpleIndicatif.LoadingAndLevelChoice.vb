' Loads five pipe-delimited text files into five list views when the form opens, then lets the
' user pick one of five verb levels to draw a random future-tense question. The Load handler fills
' the lists first. The level handler then reads from them: ListView4's first row supplies the
' chrono text, and ListView5's rows supply the question columns and the expected answer. The field
' i carries the chosen question row between the two handlers. The handler disables the level combo
' box after drawing a question.
Imports System.IO
Partial Public Class PrimaryDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row index into ListView5 shared by Load and the level handler; it is 0 when Load runs, so
    ''' Load takes the first question row, and each level choice overwrites it with a random row.
    ''' </summary>
    Dim i As Integer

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
    ''' <summary>
    ''' ListView1 to ListView5 receive the rows of the five files read at Load, one item per line
    ''' with one column per pipe-separated field; Load reads ListView2, ListView3 and ListView5, and
    ''' the level handler reads ListView4 and ListView5.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub PrimaryDevoirFuturSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The five loaders must finish before the reads below, since MatiereFait, LessonFait and
        ' QuestionFuturSimpleIndicatif index into the filled lists; their Boolean results are
        ' ignored, so a failed load just leaves its list empty.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFuturSimpleIndicatif.txt", "|")
        ' The order of these entries fixes the SelectedIndex values 0 to 4 that the level handler
        ' tests, so inserting or reordering an entry changes which question columns each level
        ' uses.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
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
        ' Date.Now is turned into text using the current culture's date and time format.
        DateDuJour.Text = Date.Now
        ' Reads the Login control text from the Identification form's default instance.
        NomUtilisateur.Text = Identification.Login.Text
        ' Requires Matiere.txt to have at least two lines: row index 1 is the second line and
        ' SubItems(0) its first field; with fewer lines this throws and the rest of Load does not
        ' run.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Likewise Lecon.txt needs at least eight lines, and its eighth line at least two fields,
        ' since this reads the second field of row index 7.
        LessonFait.Text = ListView3.Items(7).SubItems(1).Text
        ' With i still 0, this takes the first question row; an empty question file throws here.
        QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
    End Sub
    ''' <summary>
    ''' Fills ListView1 with one item per line of the file: each line is split on the pipe
    ''' character, the first field becomes the item text and later fields become subitems, so field
    ''' n lands in SubItems(n). Returns True after reading and False if any exception was caught.
    ''' </summary>
    Private Function Fill_TreeView _
   (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim lines() As String
        Dim myArrayList As New ArrayList()
        Dim bResult As Boolean = False
        Dim itmX As ListViewItem
        Dim MyFile As StreamReader
        Dim MyLine As String
        Try
            MyLine = ""

            ' Load passes chemin followed by a fixed relative path, which is never empty, so from
            ' Load this fallback to textfile1 is not taken.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so any value passed in is ignored and only
            ' "|" splits fields.
            sSeperator = "|"
            ' The reader is opened before the existence test, so a missing file throws in the
            ' constructor and lands in the Catch, returning False with ListView1 untouched.
            MyFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop; a blank line is not Nothing, so it splits into one empty field and still
                ' adds an empty item. Example: "a|b|c" gives item text "a" with SubItems(1) "b"
                ' and SubItems(2) "c".
                Do
                    MyLine = MyFile.ReadLine

                    If MyLine Is Nothing = False Then
                        lines = MyLine.Split(sSeperator)
                        itmX = New ListViewItem(lines)
                        ' Items are appended without clearing, so calling this again on the same
                        ' list adds the file's rows a second time.
                        ListView1.Items.Add(itmX)

                    End If


                Loop While MyLine Is Nothing = False
                MyFile.Close()
            End If

            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same procedure as Fill_TreeView, filling ListView2 and falling back to textfile2; Load feeds
    ''' it Matiere.txt, whose second row names the subject.
    ''' </summary>
    Private Function Fill_TreeView2 _
    (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
     Optional ByVal sSeperator As String = "|") As Boolean

        Dim lines() As String
        Dim myArrayList As New ArrayList()
        Dim bResult As Boolean = False
        Dim itmX As ListViewItem
        Dim MyFile As StreamReader
        Dim MyLine As String
        Try
            MyLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            MyFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    MyLine = MyFile.ReadLine

                    If MyLine Is Nothing = False Then
                        lines = MyLine.Split(sSeperator)
                        itmX = New ListViewItem(lines)
                        ListView2.Items.Add(itmX)

                    End If


                Loop While MyLine Is Nothing = False
                MyFile.Close()
            End If

            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView3 with textfile3 as fallback; Load feeds it Lecon.txt, whose
    ''' eighth row supplies the lesson name.
    ''' </summary>
    Private Function Fill_TreeView3 _
  (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean

        Dim lines() As String
        Dim myArrayList As New ArrayList()
        Dim bResult As Boolean = False
        Dim itmX As ListViewItem
        Dim MyFile As StreamReader
        Dim MyLine As String
        Try
            MyLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            MyFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    MyLine = MyFile.ReadLine

                    If MyLine Is Nothing = False Then
                        lines = MyLine.Split(sSeperator)
                        itmX = New ListViewItem(lines)
                        ListView3.Items.Add(itmX)

                    End If


                Loop While MyLine Is Nothing = False
                MyFile.Close()
            End If

            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView4 with textfile4 as fallback; Load feeds it
    ''' OptionResultat.txt, whose first row's third field sets the chrono text at every level.
    ''' </summary>
    Private Function Fill_TreeView4 _
  (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean

        Dim lines() As String
        Dim myArrayList As New ArrayList()
        Dim bResult As Boolean = False
        Dim itmX As ListViewItem
        Dim MyFile As StreamReader
        Dim MyLine As String
        Try
            MyLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            MyFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    MyLine = MyFile.ReadLine

                    If MyLine Is Nothing = False Then
                        lines = MyLine.Split(sSeperator)
                        itmX = New ListViewItem(lines)
                        ListView4.Items.Add(itmX)

                    End If


                Loop While MyLine Is Nothing = False
                MyFile.Close()
            End If

            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Same procedure, filling ListView5 with textfile5 as fallback; Load feeds it the question
    ''' file, each line holding one question and needing at least 21 pipe-separated fields for level
    ''' 4 to work.
    ''' </summary>
    Private Function Fill_TreeView5 _
 (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean

        Dim lines() As String
        Dim myArrayList As New ArrayList()
        Dim bResult As Boolean = False
        Dim itmX As ListViewItem
        Dim MyFile As StreamReader
        Dim MyLine As String
        Try
            MyLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            MyFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    MyLine = MyFile.ReadLine

                    If MyLine Is Nothing = False Then
                        lines = MyLine.Split(sSeperator)
                        itmX = New ListViewItem(lines)
                        ListView5.Items.Add(itmX)

                    End If


                Loop While MyLine Is Nothing = False
                MyFile.Close()
            End If

            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function
    ''' <summary>
    ''' Each of the five branches runs for one SelectedIndex and repeats the same setup: start
    ''' Timer1, reset Chrono from ListView4, draw numbers and a random question row, then reset the
    ''' answer display and lock the combo box. The branches differ only in which columns form the
    ''' question: level n concatenates column 0 with columns 4n+1 to 4n+3 and stores column 4n+4 in
    ''' Tampon1Ok as the expected answer. For n = 2 that is columns 0, 9, 10 and 11, with the answer
    ''' in column 12.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Third field of OptionResultat.txt's first row; it is copied at every level choice,
            ' so each choice resets Chrono to this value.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Dim base As Integer

            ' Randomize seeds Rnd from the system timer so each run draws different values.
            Randomize()
            ' base is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is an exact multiple of Nombre2:
            ' Nombre2 7 and base 3 give Nombre1 21, and base 0 gives 0. The multiplication relies
            ' on implicit string-to-number conversion of Nombre2.Text.
            base = Int(20 * (Rnd() + 0))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            Nombre1.Text = Nombre2.Text * base
            i = ListView5.Items.Count
            ' Rnd is in [0,1), so the index falls in 0 to Count−1. With 10 rows, Int(10 × Rnd)
            ' gives 0 to 9. With one row it is always 0. With an empty list it is 0 and the
            ' indexer throws.
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' The texts are joined without separators, so any spacing between column 0 and the
            ' level's three columns must be inside the fields themselves; reading these columns
            ' throws if the row is too short.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(1).Text + QuestionFuturSimpleIndicatif.SubItems(2).Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
            ' Level 0 keeps column 4 as the expected answer, so its question uses columns 1 to 3.
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' masquer is hidden and Reponse enabled so the answer box becomes usable, while both
            ' buttons stay disabled.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling the combo box prevents picking another level from it after this draw.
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
            ' unlike level 0, where Nombre1 is a multiple of Nombre2.
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 1 reads columns 5 to 7 for the question and column 8 for the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(5).Text + QuestionFuturSimpleIndicatif.SubItems(6).Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text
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
            ' Levels 1 to 4 make both buttons visible, while level 0 leaves their visibility as it
            ' was; every level leaves them disabled.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Clearing both answer fields removes any text left from the previous question.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 2 uses columns 9 to 11 for the question and column 12 for the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(9).Text + QuestionFuturSimpleIndicatif.SubItems(10).Text + QuestionFuturSimpleIndicatif.SubItems(11).Text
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
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 3 uses columns 13 to 15 for the question and column 16 for the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(13).Text + QuestionFuturSimpleIndicatif.SubItems(14).Text + QuestionFuturSimpleIndicatif.SubItems(15).Text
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
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Level 4 reads the highest columns, 17 to 19 plus answer column 20, so a question row
            ' needs at least 21 fields for this level.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(17).Text + QuestionFuturSimpleIndicatif.SubItems(18).Text + QuestionFuturSimpleIndicatif.SubItems(19).Text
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
