Imports System.IO
Imports WindowsApplication1.Identification
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math
Imports System.Globalization.CultureInfo
Partial Public Class C1DevoirDevelop
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' This runs once per form instance. The fill calls must come before the ListView2 and
    ''' ListView3 lookups at the end. Each fill appends rows without clearing, so calling one again
    ''' would duplicate its rows.
    ''' </summary>
    Private Sub C1DevoirDevelop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is set to the assembly name.
        Me.Text = My.Application.Info.AssemblyName
        ' File-to-list mapping: GestionDevoirCycle1 goes to ListView1, MatiereC1 to 2, LeconC1 to
        ' 3 and OptionResultat to 4. The question files from QuestionRectangle to QuestionCommerce
        ' go to 5 through 14, and Nom goes to 15. Load fills ListView1 to ListView15.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'questions randoms
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'Onglet Nom
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        'niveau
        NiveauFait.Items.Add("Développer réduire 1")
        NiveauFait.Items.Add("Développer réduire 2")
        'onglet trouver, rater et chrono
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        ' masquer is shown while the result indicators are hidden.
        masquer.Visible = True
        ' Answering starts blocked: BtnOperation, BtnReponse and Reponse are disabled, and
        ' Reponse2 is hidden.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False
        ' The Date is turned into text with the current culture's format when the form loads, and
        ' it does not update afterwards.
        DateDuJour.Text = Date.Now
        ' Copies whatever the Login control on Identification holds at load time. A later change
        ' there does not show here.
        NomUtilisateur.Text = Identification.Login.Text
        ' Each line below runs only when its list holds enough rows. A file that could not be read
        ' leaves the matching box unset.
        If ListView2.Items.Count > 0 Then MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 7 is zero-based, so this is the first column of the eighth line of LeconC1.txt.
        If ListView3.Items.Count > 7 Then LessonFait.Text = ListView3.Items(7).SubItems(0).Text
    End Sub
    ''' <summary>
    ''' Loads a "|"-separated text file into ListView1, one row per line. Returns True if reading
    ''' finished and False on any error, which is never passed to the caller. The default path
    ''' begins with a backslash, so it is rooted at the current drive.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            ' An empty or Nothing path falls back to textfile1, because Len returns 0 for both.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator is always "|", whatever the caller passes in sSeperator.
            sSeperator = "|"
            ' A missing or unreadable file throws here, before the File.Exists test is reached.
            ' The Catch below then returns False and the list is left as it was.
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Details view is needed for the subitems to show as columns, and GridLines only
                ' draws in that view.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop. Every line read
                ' before that becomes one row, blank lines included.
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        ' The first piece becomes the item text (SubItems(0)) and the rest become
                        ' subitems. For example, "a|b|c" gives text "a", SubItems(1) "b" and
                        ' SubItems(2) "c".
                        tvn = New ListViewItem(LineSeparated)
                        ListView1.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                ' The reader is closed only on this path, after the whole file has been read.
                FileReader.Close()
            End If
            ' Result becomes True only when no exception was thrown. An empty file still counts as
            ' success and adds no rows.
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView2, and an empty path falls back to textfile2. Load
    ''' feeds it MatiereC1.txt, whose first row sets MatiereFait. A read error is shown in a message box.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView2.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView3, and an empty path falls back to textfile3. Load
    ''' feeds it LeconC1.txt, whose eighth row sets LessonFait. A read error is shown in a message box.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView3.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView4, and an empty path falls back to textfile4. A read error is shown in a message
    ''' box.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView4.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView5, and an empty path falls back to textfile5. Load
    ''' feeds it QuestionRectangle.txt.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView5.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView6, and an empty path falls back to textfile6.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView6.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView7, and an empty path falls back to textfile7.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView7.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView8, and an empty path falls back to textfile8.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView8.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView9, and an empty path falls back to textfile9.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView9.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView10, and an empty path falls back to textfile10.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView10.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView11, and an empty path falls back to textfile11.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView11.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView12, and an empty path falls back to textfile12.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView12.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView13, and an empty path falls back to textfile13. Load
    ''' feeds it QuestionChamp.txt.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView13.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView14, and an empty path falls back to textfile14.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView14.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function

    'pour nom
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Same as Fill_TreeView but fills ListView15, and an empty path falls back to textfile15.
        ' Load feeds it Nom.txt.
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView15.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView16, and an empty path falls back to textfile16. Load
    ''' does not call this one.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Line As String
        Dim LineSeparated() As String
        Dim ArrayPath As New ArrayList
        Dim tvn As System.Windows.Forms.ListViewItem
        Dim tvns As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
        Dim FileReader As StreamReader
        Dim Result As Boolean = False
        Try
            Line = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            FileReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    'si la variable Line est différente à Nothing
                    Line = FileReader.ReadLine
                    If Line IsNot Nothing Then
                        'on sépare la variable line dès qu'on la rencontre, et on annule le séparateur "|"
                        LineSeparated = Line.Split(sSeperator)
                        tvn = New ListViewItem(LineSeparated)
                        ListView16.Items.Add(tvn)
                    End If
                    'tant que la variable Line n'est pas égale à Nothing, on continue
                Loop Until Line Is Nothing
                FileReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function
End Class
