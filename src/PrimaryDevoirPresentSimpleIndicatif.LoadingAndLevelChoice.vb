' Loads five pipe-separated text files into five ListViews when the form opens, then lets the user
' pick one of five conjugation levels and draws a random question for it. Each file becomes one
' list, with one row per line and one column per field, and the lists are then read by fixed row
' and column positions. Choosing a level starts Timer1, seeds Chrono from the options list, picks
' a random row of the question list, shows its prompt and keeps the expected answer in Tampon1Ok.
' The level box is then disabled, so the level cannot change while a question is open.
Imports System.IO

Partial Public Class PrimaryDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its SelectedIndex (0 to 4, in the order the items are added in Load) chooses which question
    ''' columns the level handler uses.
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
    ''' ListView1 through ListView5 each receive the rows of one file in Load; the level handler
    ''' reads ListView4 row 0 for the timer start value and picks questions from ListView5.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Row index into ListView5 for the current question; it is 0 until a level is chosen, then the
    ''' level handler sets it to a random row.
    ''' </summary>
    Dim i As Integer

#Region " Fill Treeview from file "

    ''' <summary>
    ''' Fills the lists before anything reads them, because the last lines of this handler index
    ''' ListView2, ListView3 and ListView5 directly. A Fill call that fails returns False and leaves
    ''' its list empty or partly filled.
    ''' </summary>
    Private Sub PrimaryDevoirPresentSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each file goes to its own list: this one to ListView1, then Matiere to ListView2, Lecon
        ' to ListView3, OptionResultat to ListView4 and the questions to ListView5.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentSimpleIndicatif.txt", "|")

        ' Item order matters: the level handler tests SelectedIndex 0 to 4 against these entries
        ' to choose its question columns.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
        ' Start state: feedback and Chrono hidden, masquer shown, and answer entry and both
        ' buttons disabled until a level is chosen.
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
        ' Assigning a DateTime to Text converts it with the current culture's default date and
        ' time format.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Fixed positions: the subject comes from the second row, first column of the subject
        ' list, and the lesson from the seventh row, second column of the lesson list. Matiere.txt
        ' therefore needs at least two lines, and Lecon.txt at least seven with two fields on the
        ' seventh, or Load throws.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(6).SubItems(1).Text
        ' i is still 0 here, so this selects the first question row; a level choice replaces it.
        ' An empty question file makes this indexing throw.
        QuestionPresentSimpleIndicatif = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line. Returns True once reading
    ''' finishes and False if any exception occurs; the empty Catch swallows it and keeps whatever
    ''' rows were already added. An empty path falls back to textfile1, and the separator is reset
    ''' to a pipe whatever the caller passes.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ListArray As New ArrayList
        Dim ReturnFlag As Boolean = False
        Try
            Dim StrList() As String
            Dim Str2 As ListViewItem
            Dim Str As String = ""
            Dim File As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' the method returns False without touching ListView1.
            File = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView1
                    ' Details view lays the fields out as columns, and full-row selection
                    ' highlights a whole line.
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop.
                Do
                    Str = File.ReadLine()
                    If Not Str Is Nothing Then
                        ' Split gives one string per field: the first becomes the row text, which
                        ' is SubItems(0), and the rest become SubItems 1, 2 and so on. For example
                        ' "a|b|c" gives a row whose SubItems(2) is "c"; an empty line still adds a
                        ' row with one empty field.
                        StrList = Str.Split(sSeperator)
                        Str2 = New ListViewItem(StrList)
                        ListView1.Items.Add(Str2)
                    End If
                Loop While Not Str Is Nothing
                File.Close()
            End If
            ' Reached after a full read and also when the Exists test is false.
            ReturnFlag = True

        Catch ex As Exception

        End Try
        Return ReturnFlag
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView2 with textfile2 as the empty-path fallback;
    ''' Load reads this list's second row for the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ListArray As New ArrayList
        Dim ReturnFlag As Boolean = False
        Try
            Dim StrList() As String
            Dim Str2 As ListViewItem
            Dim Str As String = ""
            Dim File As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            File = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    Str = File.ReadLine()
                    If Not Str Is Nothing Then
                        StrList = Str.Split(sSeperator)
                        Str2 = New ListViewItem(StrList)
                        ListView2.Items.Add(Str2)
                    End If
                Loop While Not Str Is Nothing
                File.Close()
            End If
            ReturnFlag = True

        Catch ex As Exception

        End Try
        Return ReturnFlag
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView3 with textfile3 as the fallback; Load reads
    ''' this list's seventh row for the lesson.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ListArray As New ArrayList
        Dim ReturnFlag As Boolean = False
        Try
            Dim StrList() As String
            Dim Str2 As ListViewItem
            Dim Str As String = ""
            Dim File As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            File = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    Str = File.ReadLine()
                    If Not Str Is Nothing Then
                        StrList = Str.Split(sSeperator)
                        Str2 = New ListViewItem(StrList)
                        ListView3.Items.Add(Str2)
                    End If
                Loop While Not Str Is Nothing
                File.Close()
            End If
            ReturnFlag = True

        Catch ex As Exception

        End Try
        Return ReturnFlag
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView4 with textfile4 as the fallback; the level
    ''' handler reads row 0, column 2 of this list as the starting Chrono value.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ListArray As New ArrayList
        Dim ReturnFlag As Boolean = False
        Try
            Dim StrList() As String
            Dim Str2 As ListViewItem
            Dim Str As String = ""
            Dim File As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            File = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    Str = File.ReadLine()
                    If Not Str Is Nothing Then
                        StrList = Str.Split(sSeperator)
                        Str2 = New ListViewItem(StrList)
                        ListView4.Items.Add(Str2)
                    End If
                Loop While Not Str Is Nothing
                File.Close()
            End If
            ReturnFlag = True

        Catch ex As Exception

        End Try
        Return ReturnFlag
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView5 with textfile5 as the fallback. Each line is
    ''' one question whose columns are grouped by level, so a line needs 21 fields for all five
    ''' levels to work.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ListArray As New ArrayList
        Dim ReturnFlag As Boolean = False
        Try
            Dim StrList() As String
            Dim Str2 As ListViewItem
            Dim Str As String = ""
            Dim File As StreamReader
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            File = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With
                Do
                    Str = File.ReadLine()
                    If Not Str Is Nothing Then
                        StrList = Str.Split(sSeperator)
                        Str2 = New ListViewItem(StrList)
                        ListView5.Items.Add(Str2)
                    End If
                Loop While Not Str Is Nothing
                File.Close()
            End If
            ReturnFlag = True

        Catch ex As Exception

        End Try
        Return ReturnFlag
    End Function
#End Region

    ''' <summary>
    ''' Sets up one question for the chosen level. The five If blocks are not chained with ElseIf,
    ''' but each one disables NiveauFait without changing its index, so at most one runs per event.
    ''' A SelectedIndex of -1 matches no block and does nothing. Every block starts Timer1, resets
    ''' Chrono, draws random numbers, picks a random question row and resets the feedback controls.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim Additionniv1 As Integer
        If NiveauFait.SelectedIndex = 0 Then 'Auxiliaire être
            ' start le chrono
            Timer1.Start()
            ' initialisation Chrono màj de la valeur début opération
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so each selection draws a different
            ' sequence.
            Randomize()

            ' Rnd returns a value in [0, 1), so this gives 0 to 19, and Nombre2 below gives 1 to
            ' 100. Nombre1 is their product, computed by late-bound conversion of Nombre2's text:
            ' Nombre2 = 37 and Additionniv1 = 7 show 259, and Additionniv1 = 0 gives 0.
            Additionniv1 = Int(20 * (Rnd() + 0))

            ' Nombre2 le multiplicande(2 chiffres)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Nombre1 produit
            Nombre1.Text = Nombre2.Text * Additionniv1
            ' prise au hazart de la question dans la liste des questions
            i = (ListView5.Items.Count) 'reçupère le nombre de lignes de la liste
            ' Int(Count * Rnd) yields 0 to Count - 1, so it is always a valid row: with 12
            ' questions and Rnd = 0.55, 6.6 truncates to row 6. With an empty question list i is 0
            ' and the next line throws.
            i = Int(i * (Rnd() + 0)) ' donne le nombre au hazard 
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Level 0 builds the prompt from the shared column 0 plus columns 1 to 3, and takes
            ' the expected answer from column 4; each later level shifts this group by four
            ' columns. The parts are joined with no separator, so any spaces must be inside the
            ' file fields.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(1).Text + _
                                QuestionPresentSimpleIndicatif.SubItems(2).Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' The expected answer is kept in Tampon1Ok rather than shown; ReponseOk is cleared
            ' below.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(4).Text

            ' on initialise
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hiding masquer and enabling Reponse opens answer entry, while both buttons stay
            ' disabled.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False

            Chrono.Visible = True
            ' Disabling the level box locks the level while the question is open and stops a
            ' second selection from running another block.
            Me.NiveauFait.Enabled = False
            Me.Reste.Visible = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""

        End If

        ' Auxiliaire avoir: Nombre1 is an independent value from 0 to 9999 rather than a product,
        ' and Nombre2 stays 1 to 100.
        If NiveauFait.SelectedIndex = 1 Then 'Auxiliaire avoir
            ' start le chrono
            Timer1.Start()
            ' initialisation Chrono  
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            ' Nombre2 le multiplicateur(2 chiffres)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' prise au hazart de la question dans la liste des questions
            i = (ListView5.Items.Count) 'reçupère le nombre de lignes de la liste
            i = Int(i * (Rnd() + 0)) ' donne le nombre au hazard 
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Columns 5 to 7 build the prompt and column 8 holds the answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(5).Text + QuestionPresentSimpleIndicatif.SubItems(6).Text + _
                                QuestionPresentSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables the Reste box; the other levels hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this level and the next three also force both buttons visible, while
            ' still leaving them disabled.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If

        ' Same setup as level 1, but the prompt uses columns 9 to 11, the answer is column 12, and
        ' Reste is hidden.
        If NiveauFait.SelectedIndex = 2 Then 'Verbe du premier groupe
            ' start le chrono
            Timer1.Start()
            ' initialisation Chrono  
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            ' Nombre2 le multiplicateur(2 chiffres)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' prise au hazart de la question dans la liste des questions
            i = (ListView5.Items.Count) 'reçupère le nombre de lignes de la liste
            i = Int(i * (Rnd() + 0)) ' donne le nombre au hazard 
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(9).Text + QuestionPresentSimpleIndicatif.SubItems(10).Text + _
                                QuestionPresentSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(12).Text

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
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If

        ' Prompt columns 13 to 15 and answer column 16; otherwise identical to level 2.
        If NiveauFait.SelectedIndex = 3 Then 'Verbe du deuxième groupe
            ' start le chrono
            Timer1.Start()
            ' initialisation Chrono  
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            ' Nombre2 le multiplicateur(2 chiffres)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' prise au hazart de la question dans la liste des questions
            i = (ListView5.Items.Count) 'reçupère le nombre de lignes de la liste
            i = Int(i * (Rnd() + 0)) ' donne le nombre au hazard 
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(13).Text + QuestionPresentSimpleIndicatif.SubItems(14).Text + _
                                QuestionPresentSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(16).Text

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
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If

        ' Prompt columns 17 to 19 and answer column 20, the last column a question line must hold.
        If NiveauFait.SelectedIndex = 4 Then 'Verbe du troisième groupe
            ' start le chrono
            Timer1.Start()
            ' initialisation Chrono  
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            ' Nombre2 le multiplicateur(2 chiffres)
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' prise au hazart de la question dans la liste des questions
            i = (ListView5.Items.Count) 'reçupère le nombre de lignes de la liste
            i = Int(i * (Rnd() + 0)) ' donne le nombre au hazard 
            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text + QuestionPresentSimpleIndicatif.SubItems(17).Text + QuestionPresentSimpleIndicatif.SubItems(18).Text + _
                                QuestionPresentSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(20).Text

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
            Me.NiveauFait.Enabled = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If

    End Sub

End Class
