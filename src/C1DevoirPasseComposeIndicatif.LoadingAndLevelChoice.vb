' Loads the quiz data and starts a question when the user picks a level. On load, five
' pipe-delimited text files are read into ListView1 to ListView5 by near-identical Fill_TreeView
' functions, the five level names are added to NiveauFait, and the answer and feedback controls
' are hidden or disabled. Choosing a level starts Timer1, seeds Chrono from ListView4, picks a
' random ListView5 row into QuestionPasseComposeIndicatif, writes that row's question to
' OperationFait and its expected answer to Tampon1Ok. The lists must be filled before the handler
' runs, and the field i carries the chosen row index between Load and the handler.
Partial Public Class C1DevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row index into ListView5. It is still 0 when Load runs, so Load picks the first row. The
    ''' level handler overwrites it with a random index.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Shown and enabled only for the second level (SelectedIndex 1); Load and the other levels
    ''' hide it.
    ''' </summary>
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds one question per row, loaded by Fill_TreeView5; each level reads its own group of
    ''' columns from the chosen row.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub C1DevoirPasseComposeIndicatif_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The title is the assembly name; the repeated assignments between the fills below leave
        ' it unchanged.
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean results of the fills are ignored, so a missing file leaves its ListView
        ' empty and only shows up later as an index error in the lookups below or in the level
        ' handler.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseComposeIndicatif.txt", "|")

        ' The order of these items must match the SelectedIndex branches 0 to 4 in
        ' Niveau_SelectedIndexChanged; Items.Add does not change the selection, so the handler
        ' does not fire here.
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

        ' Nom, matière et date du jour de l'utilisateur
        DateDuJour.Text = Date.Now
        ' The user name is copied from the Login control on the Identification form.
        NomUtilisateur.Text = Identification.Login.Text
        ' Reads the first column of the second row (index 1), so Matiere.txt needs at least two
        ' lines.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Reads the second column of the eleventh row (index 10), so Lecon.txt needs at least
        ' eleven lines with two fields each.
        LessonFait.Text = ListView3.Items(10).SubItems(1).Text

        ' i is 0 here, so this takes the first question row and throws if the question file
        ' produced no rows.
        QuestionPasseComposeIndicatif = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Fills ListView1 with one item per line of the file and returns True when reading finished
    ''' without an exception, False otherwise.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Déclarations des variables
        Dim myLine As ListViewItem
        Dim ArrItem As String()
        Dim ArrList As New ArrayList
        Dim sRet As Boolean = False
        Dim objStreamReader As System.IO.StreamReader
        Dim sline As String
        Try
            sline = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every call splits on the pipe character
            ' whatever is passed.
            sSeperator = "|"
            ' If the file is missing, this constructor throws, the Catch swallows it and the
            ' function returns False with the list untouched; the Exists check below therefore
            ' only runs for a file that opened.
            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing only at end of file; a blank line comes back as an
                ' empty string and still adds an item with one empty column.
                Do
                    'Lis une ligne de texte à partir du flux d'entrée      
                    sline = objStreamReader.ReadLine
                    'si sline n'est pas vide alors          
                    If (Not sline Is Nothing) Then
                        ' CType turns the one-character string into that Char, so "a|b||c" yields
                        ' four fields, the third one empty.
                        ArrItem = sline.Split(CType(sSeperator, Char))
                        ' The first field becomes the item text, which is also SubItems(0), and
                        ' the rest become SubItems(1) onward.
                        myLine = New ListViewItem(ArrItem)
                        ListView1.Items.Add(myLine)
                    End If
                Loop Until sline Is Nothing
                objStreamReader.Close()
            End If
            sRet = True
        Catch ex As Exception
        End Try
        Return sRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but targets ListView2 and falls back to textfile2; Load reads
    ''' the subject name from it.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Déclarations des variables
        Dim myLine As ListViewItem
        Dim ArrItem As String()
        Dim ArrList As New ArrayList
        Dim sRet As Boolean = False
        Dim objStreamReader As System.IO.StreamReader
        Dim sline As String
        Try
            sline = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    'Lis une ligne de texte à partir du flux d'entrée      
                    sline = objStreamReader.ReadLine
                    'si sline n'est pas vide alors          
                    If (Not sline Is Nothing) Then
                        ArrItem = sline.Split(CType(sSeperator, Char))
                        myLine = New ListViewItem(ArrItem)
                        ListView2.Items.Add(myLine)
                    End If
                    'répéter cette boucle jusqu'à ce que sline soit vide        
                Loop Until sline Is Nothing
                'ferme le StreamReader une fois le stream de texte a été lu.       
                objStreamReader.Close()
            End If
            sRet = True
        Catch ex As Exception
        End Try
        Return sRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView3 with fallback textfile3; Load reads the lesson
    ''' name from it.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Déclarations des variables
        Dim myLine As ListViewItem
        Dim ArrItem As String()
        Dim ArrList As New ArrayList
        Dim sRet As Boolean = False
        Dim objStreamReader As System.IO.StreamReader
        Dim sline As String
        Try
            sline = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    'Lis une ligne de texte à partir du flux d'entrée      
                    sline = objStreamReader.ReadLine
                    'si sline n'est pas vide alors          
                    If (Not sline Is Nothing) Then
                        ArrItem = sline.Split(CType(sSeperator, Char))
                        myLine = New ListViewItem(ArrItem)
                        ListView3.Items.Add(myLine)
                    End If
                    'répéter cette boucle jusqu'à ce que sline soit vide        
                Loop Until sline Is Nothing
                'ferme le StreamReader une fois le stream de texte a été lu.       
                objStreamReader.Close()
            End If
            sRet = True
        Catch ex As Exception
        End Try
        Return sRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView4 with fallback textfile4; the level handler reads
    ''' column 2 of its first row as the starting Chrono text.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Déclarations des variables
        Dim myLine As ListViewItem
        Dim ArrItem As String()
        Dim ArrList As New ArrayList
        Dim sRet As Boolean = False
        Dim objStreamReader As System.IO.StreamReader
        Dim sline As String
        Try
            sline = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    'Lis une ligne de texte à partir du flux d'entrée      
                    sline = objStreamReader.ReadLine
                    'si sline n'est pas vide alors          
                    If (Not sline Is Nothing) Then
                        ArrItem = sline.Split(CType(sSeperator, Char))
                        myLine = New ListViewItem(ArrItem)
                        ListView4.Items.Add(myLine)
                    End If
                    'répéter cette boucle jusqu'à ce que sline soit vide        
                Loop Until sline Is Nothing
                'ferme le StreamReader une fois le stream de texte a été lu.       
                objStreamReader.Close()
            End If
            sRet = True
        Catch ex As Exception
        End Try
        Return sRet
    End Function


    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView5 with fallback textfile5; the level handler reads
    ''' up to column 20, so each row needs 21 fields for every level to work.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Déclarations des variables
        Dim myLine As ListViewItem
        Dim ArrItem As String()
        Dim ArrList As New ArrayList
        Dim sRet As Boolean = False
        Dim objStreamReader As System.IO.StreamReader
        Dim sline As String
        Try
            sline = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    'Lis une ligne de texte à partir du flux d'entrée      
                    sline = objStreamReader.ReadLine
                    'si sline n'est pas vide alors          
                    If (Not sline Is Nothing) Then
                        ArrItem = sline.Split(CType(sSeperator, Char))
                        myLine = New ListViewItem(ArrItem)
                        ListView5.Items.Add(myLine)
                    End If
                    'répéter cette boucle jusqu'à ce que sline soit vide        
                Loop Until sline Is Nothing
                'ferme le StreamReader une fois le stream de texte a été lu.       
                objStreamReader.Close()
            End If
            sRet = True
        Catch ex As Exception
        End Try
        Return sRet
    End Function

    ''' <summary>
    ''' Starts one question for the chosen level. Each branch differs in the ListView5 columns it
    ''' reads: level k uses column 0 plus columns 4k+1 to 4k+3 as the question and column 4k+4 as
    ''' the answer. A SelectedIndex of -1 matches no branch and changes nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        Dim Ordre As Integer
        If NiveauFait.SelectedIndex = 0 Then

            ' Chrono is reset from ListView4 row 0, column 2, so OptionResultat.txt must have at
            ' least one line with three fields.
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            ' Rnd is in [0, 1), so Ordre is 0 to 19; with Rnd 0.37 it is Int(7.4) = 7.
            Ordre = Int(20 * (Rnd() + 0))
            ' Gives 1 to 100; with Rnd 0.5 this is Int(50) + 1 = 51.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre1 is always a multiple of Nombre2; with the values above it is 51 * 7 = 357.
            Nombre1.Text = CDbl(Nombre2.Text) * Ordre

            ' Int floors, so this index is never negative while the list has rows. With one row it
            ' is always 0. With no rows it is 0, and the lookup below throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)

            ' Level 0 question: column 0 joined with columns 1, 2 and 3, with no separator added
            ' between them.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(1).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(2).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(3).Text

            ' Level 0 expected answer is column 4.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text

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
            ' The level list is locked once a question is shown, so another level cannot be picked
            ' until something re-enables it.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 1: question from columns 0, 5, 6 and 7, answer from column 8.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            ' Nombre1 is 0 to 9999 here, not tied to Nombre2 as in level 0.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            ' With 12 rows and Rnd 0.99, i becomes Int(11.88) = 11, the last row.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)


            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(5).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(6).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Level 1 is the only branch that shows and enables Reste.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, levels 1 to 4 make both buttons visible; they still start disabled.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""


        End If

        ' Level 2: question from columns 0, 9, 10 and 11, answer from column 12.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(9).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(10).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text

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

        ' Level 3: question from columns 0, 13, 14 and 15, answer from column 16.
        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(13).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(14).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text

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

        ' Level 4: question from columns 0, 17, 18 and 19, answer from column 20, the highest
        ' column any level reads.
        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(17).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(18).Text & _
                                     QuestionPasseComposeIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text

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
