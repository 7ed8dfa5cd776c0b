Partial Public Class PrimaryDevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It fills five ListViews from pipe-separated files under the
    ''' folder in chemin, then sets up the quiz so that nothing can be answered until a level is
    ''' chosen. The lines at the end read fixed rows. Matiere.txt needs at least two lines,
    ''' Lecon.txt at least three with two fields, and QuestionAntoSynoHomo.txt at least one line.
    ''' </summary>
    Private Sub PrimaryDevoirAntoSynoHomo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 holds the saved history rows. The Boolean result is ignored, so a missing or
        ' unreadable file just leaves ListView1 empty and loading carries on.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Only row 1, column 0 of this list is read below, to fill MatiereFait.
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Only row 2, column 1 of this list is read below, to fill LessonFait.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Row 0 of this list supplies the observation, the points and the time limit (column 2)
        ' for a right answer. Row 1 supplies the observation and the points for a wrong answer.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Each line is one question with fields for all three levels: columns 0-4 for Antonyme,
        ' 5-10 for Homonyme and 11-16 for Synonyme. A line therefore needs at least 17
        ' pipe-separated fields.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")

        '****************************************************ajout de la liste de niveau************************************************************************
        NiveauFait.Items.Add("Antonyme")
        ' The order of the three entries fixes SelectedIndex as 0 Antonyme, 1 Homonyme, 2
        ' Synonyme. Both handlers below use that index to choose the column group of a question
        ' row.
        NiveauFait.Items.Add("Homonyme")
        NiveauFait.Items.Add("Synonyme")
        ' Result pictures, texts and the timer stay hidden, and the answer box and buttons stay
        ' disabled, until a level is picked.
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
        ' Date.Now is turned into text using the current culture's format. This string becomes
        ' column 0 of each saved row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Index 1 is the second line of Matiere.txt. SubItems(0) is the first field of that line.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(1).Text
        ' i is shared with Niveau_SelectedIndexChanged, which replaces it with a random row index.
        ' This assignment gives QuestionAntoSynoHomo a row before any level is chosen.
        QuestionAntoSynoHomo = ListView5.Items(i)

    End Sub

    'fonction pour lire les donnes enregistrer dans le fichier texte pour le treeview1
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file line by line and turns each line into one ListView1 row. The first field
        ' becomes the item text and the other fields become subitems. The function returns True
        ' only when the file opened and every line was read. Any exception returns False, and rows
        ' already added stay in the list.
        Dim st_New_Line As String
        Dim al_Add_Array As New ArrayList
        Dim b_Return_Val As Boolean = False
        Try
            st_New_Line = ""
            ' An empty path falls back to the textfile1 field. The Load call always passes a full
            ' path, so neither this fallback nor the default argument is reached from there.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so a pipe is used whatever the caller passes.
            sSeperator = "|"
            'storage file path
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    st_New_Line = objReader.ReadLine()
                    If Not st_New_Line Is Nothing Then
                        Dim items() As String
                        ' The string separator becomes a single character for Split. Empty fields
                        ' are kept, so "a||b" gives three columns: "a", "" and "b".
                        items = st_New_Line.Split(sSeperator)
                        ' Building the item from the array makes items(0) the item text, which is
                        ' also SubItems(0). That is why the rest of the form reads column 0
                        ' through SubItems(0).
                        Dim item As New ListViewItem(items)
                        ListView1.Items.Add(item)
                    End If
                Loop Until st_New_Line Is Nothing
                ' The reader is closed here on the normal path.
                objReader.Close()
            End If
            b_Return_Val = True
        Catch ex As Exception
        End Try
        Return b_Return_Val
    End Function

    'fonction pour lire les donnes enregistrer dans le fichier texte pour le treeview2
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Works like Fill_TreeView, but fills ListView2 and falls back to textfile2 when the path
        ' is empty.
        Dim st_New_Line As String
        Dim al_Add_Array As New ArrayList
        Dim b_Return_Val As Boolean = False
        Try
            st_New_Line = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            'storage file path
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    st_New_Line = objReader.ReadLine()
                    If Not st_New_Line Is Nothing Then
                        Dim items() As String
                        items = st_New_Line.Split(sSeperator)
                        Dim item As New ListViewItem(items)
                        ListView2.Items.Add(item)
                    End If
                Loop Until st_New_Line Is Nothing
                objReader.Close()
            End If
            b_Return_Val = True
        Catch ex As Exception
        End Try
        Return b_Return_Val
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView, but fills ListView3 and falls back to textfile3 when the path is
    ''' empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim st_New_Line As String
        Dim al_Add_Array As New ArrayList
        Dim b_Return_Val As Boolean = False
        Try
            st_New_Line = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            'storage file path
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    st_New_Line = objReader.ReadLine()
                    If Not st_New_Line Is Nothing Then
                        Dim items() As String
                        items = st_New_Line.Split(sSeperator)
                        Dim item As New ListViewItem(items)
                        ListView3.Items.Add(item)
                    End If
                Loop Until st_New_Line Is Nothing
                objReader.Close()
            End If
            b_Return_Val = True
        Catch ex As Exception
        End Try
        Return b_Return_Val
    End Function
    ''' <summary>
    ''' Works like Fill_TreeView, but fills ListView4 and falls back to textfile4 when the path is
    ''' empty.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim st_New_Line As String
        Dim al_Add_Array As New ArrayList
        Dim b_Return_Val As Boolean = False
        Try
            st_New_Line = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            'storage file path
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    st_New_Line = objReader.ReadLine()
                    If Not st_New_Line Is Nothing Then
                        Dim items() As String
                        items = st_New_Line.Split(sSeperator)
                        Dim item As New ListViewItem(items)
                        ListView4.Items.Add(item)
                    End If
                Loop Until st_New_Line Is Nothing
                objReader.Close()
            End If
            b_Return_Val = True
        Catch ex As Exception
        End Try
        Return b_Return_Val
    End Function
    ''' <summary>
    ''' Works like Fill_TreeView, but fills ListView5 and falls back to textfile5 when the path is
    ''' empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim st_New_Line As String
        Dim al_Add_Array As New ArrayList
        Dim b_Return_Val As Boolean = False
        Try
            st_New_Line = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            'storage file path
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    st_New_Line = objReader.ReadLine()
                    If Not st_New_Line Is Nothing Then
                        Dim items() As String
                        items = st_New_Line.Split(sSeperator)
                        Dim item As New ListViewItem(items)
                        ListView5.Items.Add(item)
                    End If
                Loop Until st_New_Line Is Nothing
                objReader.Close()
            End If
            b_Return_Val = True
        Catch ex As Exception
        End Try
        Return b_Return_Val
    End Function

    ''' <summary>
    ''' Starts a question for the chosen level. It starts Timer1, sets Chrono to the time limit from
    ''' ListView4 row 0, and picks a random row of ListView5. It shows that level's prompt columns
    ''' in OperationFait and keeps the expected answer in Tampon1Ok for BtnReponse_Click to compare.
    ''' It then enables the answer box and locks the level list until the answer is submitted.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim x As Integer
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each question draws a different
            ' sequence.
            Randomize()
            ' Rnd is in [0,1), so x is 0 to 19 and Nombre2 is 1 to 100. For example, with draws of
            ' 0.5 and 0.36, x is 10, Nombre2 is 37 and Nombre1 is 370. Neither number is used in
            ' the question text or in the answer check.
            x = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The text of Nombre2 is converted to a number for the multiplication, and the product
            ' is converted back to text.
            Nombre1.Text = Nombre2.Text * x
            'variable aleatoire pour recuperer ll'equation dans le fichier questionnaire
            i = ListView5.Items.Count
            ' Int(count * Rnd) always lands in 0..count-1. For example, 10 rows and a draw of 0.73
            ' give row 7. The list must hold at least one row.
            i = Int((i) * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' The Antonyme prompt joins columns 0 and 1 with nothing between them, so any spacing
            ' must already be in the file fields.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text & QuestionAntoSynoHomo.SubItems(1).Text
            'recuperer aussi la reponse
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = Nothing
            Chrono.Visible = True
            ' Locking the level list stops the column group from changing mid-question.
            ' BtnReponse_Click unlocks it after grading.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Nombre1 is 0 to 9999 here. Like Nombre2, it plays no part in the question or in the
            ' grading.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'variable aleatoire pour recuperer ll'equation dans le fichier questionnaire
            i = ListView5.Items.Count
            i = Int((i) * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' The Homonyme prompt uses columns 5, 6 and 7. Column 10 is its expected answer.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(7).Text
            'recuperer aussi la reponse
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only the Homonyme level shows the Reste box. Its text is saved with each row.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = Nothing
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'variable aleatoire pour recuperer ll'equation dans le fichier questionnaire
            i = ListView5.Items.Count
            i = Int((i) * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' The Synonyme prompt uses columns 11, 12 and 13. Column 16 is its expected answer.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(13).Text
            'recuperer aussi la reponse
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
            BtnReponse.Enabled = Nothing
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Grades the submitted answer and records it. For the current level, it builds a statement
    ''' with the learner's answer and one with the expected answer, shows the right or wrong
    ''' pictures, and stops the timer. It fills Observation, Point and Temps from ListView4, adds a
    ''' 15-column row to ListView1, and rewrites textfile1 with every row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Both sentences use columns 2, 1 and 3 of the question. The first ends with the
            ' learner's answer and the second with the correct one, so the saved row holds them
            ' side by side.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & ReponseOk.Text
            ' The text is compared as typed, with no trimming, so a trailing space counts as a
            ' wrong answer.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Temps is the time limit minus the time left on Chrono, both converted from text.
                ' For example, a limit of "60" with "42" left gives 18.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' The block above changes neither Reponse nor Tampon1Ok, so exactly one of these two
            ' branches runs.
            If Not Reponse.Text = Tampon1Ok.Text Then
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

                ' A wrong answer takes its observation and points from row 1 of ListView4. The
                ' time is still measured against row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The Homonyme sentences use columns 8, 6 and 9, followed by the learner's answer and
            ' by the expected answer.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & ReponseOk.Text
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
            If Not Reponse.Text = Tampon1Ok.Text Then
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
            ' The Synonyme sentences use columns 14, 12 and 15 in the same way.
            EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & Reponse.Text
            ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & ReponseOk.Text
            ' ReponseOk was just set from Tampon1Ok, so this compares against the same expected
            ' answer as the other levels.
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
            If Not Reponse.Text = ReponseOk.Text Then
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
        ' Both branches build the same row, so a row is added whether or not ListView1 already
        ' holds any.
        Dim item As ListViewItem
        If ListView1.Items.Count = 0 Then
            ' Items.Add with a string returns the new item, whose text becomes column 0. The
            ' subitems added next fill columns 1 onward in order.
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            ' The learner's answer is UTF-8 encoded and DES-encrypted. It is stored as Base64
            ' instead of plain text.
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES needs an 8-byte key and an 8-byte IV, and the UTF-8 bytes of this 8-character
            ' literal supply both.
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptoServiceProvider.Key = key
            objDESCryptoServiceProvider.IV = key
            'faire la transformation
            Dim objICryptoTransform As System.Security.Cryptography.ICryptoTransform = objDESCryptoServiceProvider.CreateEncryptor()
            ' With DES defaults (CBC mode, PKCS7 padding), the output is padded to a multiple of 8
            ' bytes. A 5-byte answer gives 8 bytes, or 12 Base64 characters. An empty answer still
            ' gives one full padding block, also 12 characters.
            Dim crypt() As Byte = objICryptoTransform.TransformFinalBlock(data, 0, data.Length)
            ' reponseCoder keeps the last encoded answer after this handler returns.
            reponseCoder = Convert.ToBase64String(crypt)

            item.SubItems.Add(reponseCoder)
            ' The expected answer is encoded the same way and kept in reponseOkCoder.
            Dim datamdpOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keymdpOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServicemdpProviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptoServicemdpProviderOk.Key = keymdpOk
            objDESCryptoServicemdpProviderOk.IV = keymdpOk
            'faire la transformation
            Dim objICryptomdpTransformOk As System.Security.Cryptography.ICryptoTransform = objDESCryptoServicemdpProviderOk.CreateEncryptor()
            Dim cryptOk() As Byte = objICryptomdpTransformOk.TransformFinalBlock(datamdpOk, 0, datamdpOk.Length)
            reponseOkCoder = Convert.ToBase64String(cryptOk)

            item.SubItems.Add(reponseOkCoder)
            ' The columns after the two encoded answers are the two sentences, observation, time,
            ' points, Reste and ResteOk. The writer below reads columns 0 to 14, so every row in
            ' ListView1, including rows loaded from the file, needs at least 15 columns.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)
            item = Nothing
        Else
            ' Same row layout as the branch above.
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptoServiceProvider.Key = key
            objDESCryptoServiceProvider.IV = key
            'faire la transformation
            Dim objICryptoTransform As System.Security.Cryptography.ICryptoTransform = objDESCryptoServiceProvider.CreateEncryptor()
            Dim crypt() As Byte = objICryptoTransform.TransformFinalBlock(data, 0, data.Length)
            reponseCoder = Convert.ToBase64String(crypt)

            item.SubItems.Add(reponseCoder)
            Dim datamdpOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keymdpOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServicemdpProviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptoServicemdpProviderOk.Key = keymdpOk
            objDESCryptoServicemdpProviderOk.IV = keymdpOk
            'faire la transformation
            Dim objICryptomdpTransformOk As System.Security.Cryptography.ICryptoTransform = objDESCryptoServicemdpProviderOk.CreateEncryptor()
            Dim cryptOk() As Byte = objICryptomdpTransformOk.TransformFinalBlock(datamdpOk, 0, datamdpOk.Length)
            reponseOkCoder = Convert.ToBase64String(cryptOk)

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
        ' The form is reset for the next question. The date is refreshed so the next row gets a
        ' new timestamp, but the level, subject and lesson labels keep their values.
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
        Dim writeFile As System.IO.StreamWriter
        ' A StreamWriter opened on a path replaces the file. The whole ListView1 is written each
        ' time, so the file mirrors the list after every answer.
        writeFile = New System.IO.StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            ' Fields are joined with "|" to match the split in Fill_TreeView. A field that
            ' contains "|" would load back as extra columns.
            writeFile.WriteLine(itm.Text & "|" & itm.SubItems(1).Text _
                   & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text _
                   & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text _
                   & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text _
                   & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text _
                   & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text _
                   & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text _
                   & "|" & itm.SubItems(14).Text)
        Next

        ' Closing flushes the buffered lines to the file.
        writeFile.Close()
        BtnReponse.Enabled = Nothing
    End Sub
End Class
