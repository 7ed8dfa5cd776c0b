Partial Public Class C1DevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub C1DevoirFuturSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Every list is filled before the indexed reads below, which assume the files have already
        ' been loaded.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFuturSimpleIndicatif.txt")
        ' The order of these five entries is the SelectedIndex, 0 to 4, that the handler tests,
        ' and each index picks its own group of columns in QuestionFuturSimpleIndicatif.txt.
        ' Reordering them changes which columns each category reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
        ' Nothing can be answered until a category is picked: the buttons and the answer box start
        ' disabled and masquer is shown.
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
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt needs at least two lines: this reads the first field of the second line.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Lecon.txt needs at least eight lines, and the eighth needs at least two fields.
        LessonFait.Text = ListView3.Items(7).SubItems(1).Text
        ' i is still 0 here, so this takes the first question line, and ListView5 must not be
        ' empty.
        QuestionFuturSimpleIndicatif = ListView5.Items(i)
    End Sub
#Region "GESTION   ListView"
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim DataArray() As String
        Dim alData As New ArrayList
        Dim blReturn As Boolean = False
        Try
            Dim lvwItem As ListViewItem
            Dim oRead As System.IO.StreamReader
            Dim SingleLine As String
            SingleLine = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Lines are always split on "|", whatever separator is passed in.
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)    'this is a VB normal file open
            If System.IO.File.Exists(sPath) = True Then    'make sure file exist
                Me.ListView1.View = View.Details   'in listview properties this has to be view = view.details
                Me.ListView1.GridLines = True   'Grid Lines
                Me.ListView1.FullRowSelect = True  'this property select a full item when you click
                Do
                    SingleLine = oRead.ReadLine  'single line assign to a string variable
                    If SingleLine IsNot Nothing Then   'testing that the new line is not null
                        ' Split keeps empty fields, so "a||b" gives three fields. ListViewItem
                        ' makes the first field the item text, which is also SubItems(0), and the
                        ' rest become SubItems(1) onward.
                        DataArray = SingleLine.Split(CType(sSeperator, Char))    'assign fields to a array string variable
                        lvwItem = New ListViewItem(DataArray)       'Creating and filling the ListView row
                        ListView1.Items.Add(lvwItem)     'Add the ListView row to the ListView
                    End If
                Loop Until SingleLine Is Nothing   ' until it reaches a null string
                oRead.Close()  'close the text file
            End If
            ' Any exception skips this line and leaves blReturn False. Rows added before the
            ' failure stay in the list.
            blReturn = True   'if everything goes fine blReturn = true
        Catch ex As Exception
        End Try
        Return blReturn    ' Send value from function back to caller
    End Function
    ''''''''''''''''''''''''''''Chargement des fichier dans ListView'''''''''''''''''''''''''''''
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim DataArray() As String
        Dim alData As New ArrayList
        Dim blReturn As Boolean = False
        Try
            Dim lvwItem As ListViewItem
            Dim oRead As System.IO.StreamReader
            Dim SingleLine As String
            SingleLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)    'this is a VB normal file open
            If System.IO.File.Exists(sPath) = True Then    'make sure file exist
                Me.ListView2.View = View.Details   'in listview properties this has to be view = view.details
                Me.ListView2.GridLines = True   'Grid Lines
                Me.ListView2.FullRowSelect = True  'this property select a full item when you click
                Do
                    SingleLine = oRead.ReadLine  'single line assign to a string variable
                    If SingleLine IsNot Nothing Then   'testing that the new line is not null
                        DataArray = SingleLine.Split(CType(sSeperator, Char))    'assign fields to a array string variable
                        lvwItem = New ListViewItem(DataArray)       'Creating and filling the ListView row
                        ListView2.Items.Add(lvwItem)     'Add the ListView row to the ListView
                    End If
                Loop Until SingleLine Is Nothing   ' until it reaches a null string
                oRead.Close()  'close the text file
            End If
            blReturn = True   'if everything goes fine blReturn = true
        Catch ex As Exception
        End Try
        Return blReturn    ' Send value from function back to caller
    End Function
    ''''''''''''''''''''''''''''Chargement des fichier dans ListView'''''''''''''''''''''''''''''
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim DataArray() As String
        Dim alData As New ArrayList
        Dim blReturn As Boolean = False
        Try
            Dim lvwItem As ListViewItem
            Dim oRead As System.IO.StreamReader
            Dim SingleLine As String
            SingleLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)    'this is a VB normal file open
            If System.IO.File.Exists(sPath) = True Then    'make sure file exist
                Me.ListView3.View = View.Details   'in listview properties this has to be view = view.details
                Me.ListView3.GridLines = True   'Grid Lines
                Me.ListView3.FullRowSelect = True  'this property select a full item when you click
                Do
                    SingleLine = oRead.ReadLine  'single line assign to a string variable
                    If SingleLine IsNot Nothing Then   'testing that the new line is not null
                        DataArray = SingleLine.Split(CType(sSeperator, Char))    'assign fields to a array string variable
                        lvwItem = New ListViewItem(DataArray)       'Creating and filling the ListView row
                        ListView3.Items.Add(lvwItem)     'Add the ListView row to the ListView
                    End If
                Loop Until SingleLine Is Nothing   ' until it reaches a null string
                oRead.Close()  'close the text file
            End If
            blReturn = True   'if everything goes fine blReturn = true
        Catch ex As Exception
        End Try
        Return blReturn    ' Send value from function back to caller
    End Function
    ''''''''''''''''''''''''''''Chargement des fichier dans ListView'''''''''''''''''''''''''''''
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim DataArray() As String
        Dim alData As New ArrayList
        Dim blReturn As Boolean = False
        Try
            Dim lvwItem As ListViewItem
            Dim oRead As System.IO.StreamReader
            Dim SingleLine As String
            SingleLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)    'this is a VB normal file open
            If System.IO.File.Exists(sPath) = True Then    'make sure file exist
                Me.ListView4.View = View.Details   'in listview properties this has to be view = view.details
                Me.ListView4.GridLines = True   'Grid Lines
                Me.ListView4.FullRowSelect = True  'this property select a full item when you click
                Do
                    SingleLine = oRead.ReadLine  'single line assign to a string variable
                    If SingleLine IsNot Nothing Then   'testing that the new line is not null
                        DataArray = SingleLine.Split(CType(sSeperator, Char))    'assign fields to a array string variable
                        lvwItem = New ListViewItem(DataArray)       'Creating and filling the ListView row
                        ListView4.Items.Add(lvwItem)     'Add the ListView row to the ListView
                    End If
                Loop Until SingleLine Is Nothing   ' until it reaches a null string
                oRead.Close()  'close the text file
            End If
            blReturn = True   'if everything goes fine blReturn = true
        Catch ex As Exception
        End Try
        Return blReturn    ' Send value from function back to caller
    End Function
    ''''''''''''''''''''''''''''Chargement des fichier dans ListView'''''''''''''''''''''''''''''
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim DataArray() As String
        Dim alData As New ArrayList
        Dim blReturn As Boolean = False
        Try
            Dim lvwItem As ListViewItem
            Dim oRead As System.IO.StreamReader
            Dim SingleLine As String
            SingleLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            oRead = New System.IO.StreamReader(sPath)    'this is a VB normal file open
            If System.IO.File.Exists(sPath) = True Then    'make sure file exist
                Me.ListView5.View = View.Details   'in listview properties this has to be view = view.details
                Me.ListView5.GridLines = True   'Grid Lines
                Me.ListView5.FullRowSelect = True  'this property select a full item when you click
                Do
                    SingleLine = oRead.ReadLine  'single line assign to a string variable
                    If SingleLine IsNot Nothing Then   'testing that the new line is not null
                        DataArray = SingleLine.Split(CType(sSeperator, Char))    'assign fields to a array string variable
                        lvwItem = New ListViewItem(DataArray)       'Creating and filling the ListView row
                        ListView5.Items.Add(lvwItem)     'Add the ListView row to the ListView
                    End If
                Loop Until SingleLine Is Nothing   ' until it reaches a null string
                oRead.Close()  'close the text file
            End If
            blReturn = True   'if everything goes fine blReturn = true
        Catch ex As Exception
        End Try
        Return blReturn    ' Send value from function back to caller
    End Function

    ''' <summary>
    ''' Every branch follows the same order: start the timer, load the countdown, draw a question,
    ''' then reset the result display and lock the category choice.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        'Fonction Auxiliaire être
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown start value is the third field of the first line of
            ' OptionResultat.txt.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Dim X As Integer
            ' X runs from 0 to 19, and Nombre2 runs from 1 to 100 because of the + 1.
            X = Int(20 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            ' Nombre1 is always a multiple of Nombre2. For example, Nombre2 = 7 and X = 3 give 21,
            ' and the largest value is 100 * 19 = 1900.
            Nombre1.Text = Nombre2.Text * X

            ' ListView5 must hold at least one row. With none, Count is 0 and Int(0 * Rnd()) is 0,
            ' which is not a valid index.
            i = ListView5.Items.Count
            ' With 10 lines in the file, Count is 10 and Int(10 * Rnd()) gives 0 to 9. With one
            ' line, i is always 0.
            i = Int(i * Rnd() + 0)
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Column 0 is shared by every category. Each category then owns four columns: the
            ' first three are joined onto column 0 and the fourth goes to Tampon1Ok. For
            ' SelectedIndex n the columns are 4n+1 to 4n+4, so "Auxiliaire être" uses 1 to 4, and
            ' every line needs at least 21 fields. The fields are joined with no separator, so any
            ' spacing must already be in the file.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(1).Text + QuestionFuturSimpleIndicatif.SubItems(2).Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text
            ' Results from the previous question are hidden before the new one is shown.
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
            ' The category list is locked once a question is drawn, so the choice cannot change
            ' while the timer runs.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ' The previous answer is cleared so it is not carried into the new question.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        'Fonction Auxiliaire avoir
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' In this branch Nombre1 is drawn on its own, from 0 to 9999, and has no link to
            ' Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' "Auxiliaire avoir" (n = 1) uses columns 5, 6 and 7 for the question and 8 for
            ' Tampon1Ok.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(5).Text + QuestionFuturSimpleIndicatif.SubItems(6).Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this branch shows and enables Reste. The other branches hide it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' The buttons are made visible here but stay disabled until something else enables
            ' them.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        'Fonction Verbe du premier groupe
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' "Verbe du premier groupe" (n = 2) uses columns 9, 10 and 11 for the question and 12
            ' for Tampon1Ok.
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
        'Fonction Verbe du deuxieme groupe
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' "Verbe du deuxième groupe" (n = 3) uses columns 13, 14 and 15 for the question and
            ' 16 for Tampon1Ok.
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
        'Fonction Verbe du troisieme groupe
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' "Verbe du troisième groupe" (n = 4) uses columns 17, 18 and 19 for the question and
            ' 20 for Tampon1Ok, the highest column any line needs.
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

#End Region

End Class
