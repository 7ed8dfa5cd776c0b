' Loads five pipe-delimited text files into five list views when the form opens, then turns a
' choice in the level list into a timed question. Load must finish first, because the level
' handler reads the timer text from ListView4 and picks its question row from ListView5. Load also
' closes the form if the ListView5 file fails to read. Picking a level draws a random row index
' into the field i, builds the prompt in OperationFait from that row and puts the expected answer
' in Tampon1Ok. It also resets the result pictures and labels and locks the level list. The level
' names are the two auxiliaries and the three verb groups, in that order, and their list position
' decides which columns of the question row are used.
Imports System.IO

Partial Public Class C1DevoirImparfaitSimpleIndicatif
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
    ''' Fills the list views first and sets up the controls second, because the closing lines index
    ''' rows of ListView2, ListView3 and ListView5 that exist only once their files are read. Only
    ''' the ListView5 result is checked. The first four loads report nothing here, so a failed
    ''' Matiere.txt or Lecon.txt shows up later as an out-of-range error on Items(1) or Items(8).
    ''' </summary>
    Private Sub C1DevoirImparfaitSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Renome le Titre de la fiche
        Me.Text = My.Application.Info.AssemblyName
        'affichage du tableau dans la Listview1
        '//////////////////////////////////////////////////////////////////////////////////////////
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        ' The title is set to the same assembly name after each load, so these repeats leave it
        ' unchanged.
        Me.Text = My.Application.Info.AssemblyName
        'affichage du tableau dans la Listview2
        '//////////////////////////////////////////////////////////////////////////////////////////
        Me.Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'affichage du tableau dans la Listview3
        '//////////////////////////////////////////////////////////////////////////////////////////
        Me.Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'affichage du tableau dans la Listview4
        '//////////////////////////////////////////////////////////////////////////////////////////
        Me.Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'affichage du tableau dans la Listview5
        '//////////////////////////////////////////////////////////////////////////////////////////
        If Not Me.Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionImparfaitSimpleIndicatif.txt", "|") Then
            Me.Close()
            Return
        End If

        ' The order of these five entries is the SelectedIndex that Niveau_SelectedIndexChanged
        ' tests, 0 to 4. Inserting or reordering entries changes which columns of a question row
        ' each level reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")
        ' Start state: result pictures, labels, timer display and the remainder box are hidden,
        ' the masquer box is shown, and the answer box and both buttons stay disabled until a
        ' level is picked.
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
        Reste.Visible = False 'masquer le reste
        ' Date.Now is turned into text with the current culture's date and time format.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt needs at least two rows and Lecon.txt at least nine rows with two fields,
        ' otherwise these fixed indexes 1 and 8 throw.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(8).SubItems(1).Text
        ' i still holds its default 0 on first load, so this takes the first question row; a
        ' random row is drawn only when a level is selected.
        QuestionImparfaitSimpleIndicatif = ListView5.Items(i)

    End Sub
#Region "Fichiers des données sur Listview"
    '================================================================================================
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the file line by line and adds one ListView1 row per line. The first field becomes
        ' the row text and the remaining fields its subitems, so a line a|b|c gives a row with
        ' text a and subitems b and c. Rows are appended to what is already there, so calling this
        ' twice lists every line twice. Returns True only when no exception was raised, and its
        ' Catch shows no message, unlike the other four loaders.
        Dim sBuffer As String
        Dim sParts() As String
        Dim oItem As ListViewItem
        Dim arlItem As New ArrayList
        Dim bReturn As Boolean = False

        Try
            sBuffer = ""
            ' An empty path falls back to textfile1. The Optional default applies only when the
            ' argument is left out, which the Load call never does.
            If Len(sPath) = 0 Then

                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so every caller gets splitting on '|'
            ' whatever it passes.
            sSeperator = "|"
            ' The reader is opened before the File.Exists test, so a missing file throws here and
            ' goes to Catch with bReturn still False. The test then runs only for a file that has
            ' just been opened.
            Dim F As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    sBuffer = F.ReadLine
                    ' ReadLine returns Nothing at end of file; that final Nothing is skipped here
                    ' and then ends the loop. A blank line is not Nothing and still adds a row
                    ' with empty text.
                    If Not (sBuffer) Is Nothing Then
                        sParts = sBuffer.Split(sSeperator)
                        oItem = New ListViewItem(sParts)
                        Me.ListView1.Items.Add(oItem)
                    End If
                Loop Until sBuffer Is Nothing
                F.Close()
            End If

            ' Reached only when no exception was thrown, which includes an empty file that adds no
            ' rows.
            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn

    End Function
    '================================================================================================
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same steps as Fill_TreeView, but into ListView2 with textfile2 as the empty-path
        ' fallback, and a failure shows the exception message before returning False.
        Dim sBuffer As String
        Dim sParts() As String
        Dim oItem As ListViewItem
        Dim arlItem As New ArrayList
        Dim bReturn As Boolean = False

        Try
            sBuffer = ""
            If Len(sPath) = 0 Then

                sPath = textfile2
            End If
            sSeperator = "|"
            Dim F As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    sBuffer = F.ReadLine
                    If Not (sBuffer) Is Nothing Then
                        sParts = sBuffer.Split(sSeperator)
                        oItem = New ListViewItem(sParts)
                        Me.ListView2.Items.Add(oItem)
                    End If
                Loop Until sBuffer Is Nothing
                F.Close()
            End If

            bReturn = True
        Catch ex As Exception
            ' The message box waits until it is dismissed. Load then carries on, because it
            ' ignores this result.
            MessageBox.Show(ex.Message)
        End Try

        Return bReturn

    End Function
    '================================================================================================
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same steps into ListView3, with textfile3 as the empty-path fallback. Load later reads
        ' row 8, field 1 of this list for LessonFait.
        Dim sBuffer As String
        Dim sParts() As String
        Dim oItem As ListViewItem
        Dim arlItem As New ArrayList
        Dim bReturn As Boolean = False

        Try
            sBuffer = ""
            If Len(sPath) = 0 Then

                sPath = textfile3
            End If
            sSeperator = "|"
            Dim F As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do
                    sBuffer = F.ReadLine
                    If Not (sBuffer) Is Nothing Then
                        sParts = sBuffer.Split(sSeperator)
                        oItem = New ListViewItem(sParts)
                        Me.ListView3.Items.Add(oItem)
                    End If
                Loop Until sBuffer Is Nothing
                F.Close()
            End If

            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bReturn

    End Function
    '================================================================================================
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Same steps into ListView4, with textfile4 as the empty-path fallback. The level handler
        ' reads row 0, third field of this list as the starting Chrono text each time a level is
        ' picked.
        Dim sBuffer As String
        Dim sParts() As String
        Dim oItem As ListViewItem
        Dim arlItem As New ArrayList
        Dim bReturn As Boolean = False

        Try
            sBuffer = ""
            If Len(sPath) = 0 Then

                sPath = textfile4
            End If
            sSeperator = "|"
            Dim F As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do
                    sBuffer = F.ReadLine
                    If Not (sBuffer) Is Nothing Then
                        sParts = sBuffer.Split(sSeperator)
                        oItem = New ListViewItem(sParts)
                        Me.ListView4.Items.Add(oItem)
                    End If
                Loop Until sBuffer Is Nothing
                F.Close()
            End If

            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bReturn

    End Function
    '================================================================================================
    Dim i As Integer
    ''' <summary>
    ''' The field i just above holds the index of the current question row in ListView5. Load reads
    ''' it before any draw, and the level handler overwrites it on each draw. This loader fills
    ''' ListView5 the same way as the others, with textfile5 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sBuffer As String
        Dim sParts() As String
        Dim oItem As ListViewItem
        Dim arlItem As New ArrayList
        Dim bReturn As Boolean = False

        Try
            sBuffer = ""
            If Len(sPath) = 0 Then

                sPath = textfile5
            End If
            sSeperator = "|"
            Dim F As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do
                    sBuffer = F.ReadLine
                    If Not (sBuffer) Is Nothing Then
                        sParts = sBuffer.Split(sSeperator)
                        oItem = New ListViewItem(sParts)
                        Me.ListView5.Items.Add(oItem)
                    End If
                Loop Until sBuffer Is Nothing
                F.Close()
            End If

            bReturn = True
        Catch ex As Exception
            ' Load closes the form when this returns False, so this message is the only
            ' explanation shown before the form disappears.
            MessageBox.Show(ex.Message)
        End Try

        Return bReturn

    End Function
#End Region
    '============================================================================================================
    '============================================================================================================
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' facteur is set only in the level 0 branch, where it makes Nombre1 an exact multiple of
        ' Nombre2.
        Dim facteur As Integer
        ' Each branch runs the same steps for one list position: start Timer1, reset Chrono from
        ' ListView4, redraw the numbers, draw a question row, then reset the result display and
        ' lock the level list. A SelectedIndex of -1 matches no branch and changes nothing.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono restarts from the third field of ListView4 row 0 every time a level is
            ' chosen, so that row needs at least three fields.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so the draws differ between runs.
            Randomize() ' utiliser pour que modifier de maniere aleatoire
            ' Rnd is in [0, 1), so facteur is 0 to 19 and Nombre2 is 1 to 100. With Nombre2 = 7
            ' and facteur = 12, Nombre1 becomes 84; with facteur 0 it is 0. The text of Nombre2 is
            ' converted to a number for the product and the result back to text.
            facteur = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * facteur

            ' This range rule is the same in every group. With 10 rows, i starts at 10, and Int(10 *
            ' 0.99) = 9, so i falls in 0 to Count - 1. With one row i is 0. With no rows i is 0,
            ' and Items(0) throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Column 0 is shared by all levels. Level 0 adds columns 1 to 3 and takes its expected
            ' answer from column 4. Each later level shifts by four, so level k uses columns 4k+1
            ' to 4k+3 and answer column 4k+4, and every question row needs 21 fields for level 4.
            ' Here + joins the strings with no separator.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(1).Text + QuestionImparfaitSimpleIndicatif.SubItems(2).Text + QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            ' Tampon1Ok receives the expected answer from the same drawn row as the prompt.
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hiding masquer and enabling Reponse opens the answer box, while both buttons stay
            ' disabled at this point.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the level list stops a second selection from drawing a new row over the
            ' question in progress.
            NiveauFait.Enabled = False
            Reste.Visible = False 'masquer le reste
            ' Both answer boxes are emptied so text from an earlier question does not carry over.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        '=======================================================================================================================================
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize() ' utiliser pour que modifier de maniere aleatoire

            ' From level 1 onward, Nombre1 is 0 to 9999 with no link to Nombre2 (1 to 100), unlike
            ' the exact multiple of level 0.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 1 reads columns 5 to 7 and takes its answer from column 8.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(5).Text + QuestionImparfaitSimpleIndicatif.SubItems(6).Text + QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Level 1 is the only branch that shows and enables Reste; every other branch hides
            ' it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 to 4 also make both buttons visible, which the level 0 branch does not do.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        '=======================================================================================================================================

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize() ' utiliser pour que modifier de maniere aleatoire

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 2 reads columns 9 to 11 and takes its answer from column 12.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(9).Text + QuestionImparfaitSimpleIndicatif.SubItems(10).Text + QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(12).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False 'masquer le reste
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
        '=======================================================================================================================================
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize() ' utiliser pour que modifier de maniere aleatoire

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 3 reads columns 13 to 15 and takes its answer from column 16.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(13).Text + QuestionImparfaitSimpleIndicatif.SubItems(14).Text + QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(16).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False 'masquer le reste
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
        '=======================================================================================================================================
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize() ' utiliser pour que modifier de maniere aleatoire

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionImparfaitSimpleIndicatif = ListView5.Items(i)
            ' Level 4 reads columns 17 to 19 and takes its answer from column 20. A row with fewer
            ' than 21 fields throws here.
            OperationFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(0).Text + QuestionImparfaitSimpleIndicatif.SubItems(17).Text + QuestionImparfaitSimpleIndicatif.SubItems(18).Text + QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionImparfaitSimpleIndicatif.SubItems(20).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False 'masquer le reste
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
        '==========================================================================================================================================================================================================

    End Sub

End Class
