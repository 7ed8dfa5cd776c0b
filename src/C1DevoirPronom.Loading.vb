Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirPronom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the drawn question row in ListView5. It is 0 until a level is chosen, so Load
    ''' starts on the first row.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Loads five tables from pipe-separated files under chemin into ListView1 to ListView5 and
    ''' offers the level. It hides the result pictures and labels and locks the answer controls
    ''' until a level is picked. Subject and lesson are preselected from fixed cells (ListView2 row
    ''' 1, ListView3 row 4 column 1), and those indexers throw if the files have fewer rows.
    ''' </summary>
    Private Sub C1DevoirPronom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        ' Only one level entry is added here, so the level handler's branches for indexes 1 and 2
        ' run only if more entries exist.
        NiveauFait.Items.Add("Les Pronoms personnels")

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
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(4).SubItems(1).Text


        ' With i still 0, this points QuestionPronom at the first question; an empty ListView5
        ' makes the indexer throw.
        QuestionPronom = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one item per line, and returns True once
    ''' reading ends without error. A missing or unreadable file makes the StreamReader constructor
    ''' throw. The empty Catch turns that into a False return with the list unchanged, and Load
    ''' ignores the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fichier As ArrayList = New ArrayList()
        Fill_TreeView = False
        Try
            Dim fichierLigne As ListViewItem    'Les éléments du fichier à partir du fichier texte        
            Dim lecture As System.IO.StreamReader
            Dim s As String
            Dim sData() As String
            s = ""
            ' An empty path falls back to textfile1. The separator argument is then overwritten
            ' with '|', whatever the caller passed.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            lecture = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file; the Nothing test inside
                ' keeps that final call from adding an item.
                Do

                    s = lecture.ReadLine 'Lecture d'une ligne du fichier                
                    If Not s Is Nothing Then
                        ' The string argument converts to its first character, so each line splits
                        ' on '|'. For example, "a|b|c" becomes an item with text "a" and SubItems
                        ' 1 and 2 holding "b" and "c". Empty fields are kept, so column positions
                        ' stay fixed.
                        sData = s.Split(sSeperator)  'Typage de chaque colonne
                        fichierLigne = New ListViewItem(sData) 'Chargement de l'élément dans la liste 1
                        ListView1.Items.Add(fichierLigne)
                    End If
                Loop Until s Is Nothing

                lecture.Close()

            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView2 and falling back to textfile2 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fichier As ArrayList = New ArrayList()
        Fill_TreeView2 = False
        Try
            Dim fichierLigne As ListViewItem    'Les éléments du fichier à partir du fichier texte        
            Dim lecture As System.IO.StreamReader
            Dim s As String
            Dim sData() As String
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            lecture = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do

                    s = lecture.ReadLine 'Lecture d'une ligne du fichier                
                    If Not s Is Nothing Then
                        sData = s.Split(sSeperator)  'Typage de chaque colonne
                        fichierLigne = New ListViewItem(sData) 'Chargement de l'élément dans la liste 2
                        ListView2.Items.Add(fichierLigne)
                    End If
                Loop Until s Is Nothing

                lecture.Close()

            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView3 and falling back to textfile3 on an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fichier As ArrayList = New ArrayList()
        Fill_TreeView3 = False
        Try
            Dim fichierLigne As ListViewItem    'Les éléments du fichier à partir du fichier texte        
            Dim lecture As System.IO.StreamReader
            Dim s As String
            Dim sData() As String
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            lecture = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do

                    s = lecture.ReadLine 'Lecture d'une ligne du fichier                
                    If Not s Is Nothing Then
                        sData = s.Split(sSeperator)  'Typage de chaque colonne
                        fichierLigne = New ListViewItem(sData) 'Chargement de l'élément dans la liste 3
                        ListView3.Items.Add(fichierLigne)
                    End If
                Loop Until s Is Nothing

                lecture.Close()

            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView4 and falling back to textfile4. Its rows
    ''' supply the observation, points and duration that scoring reads.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fichier As ArrayList = New ArrayList()
        Fill_TreeView4 = False
        Try
            Dim fichierLigne As ListViewItem    'Les éléments du fichier à partir du fichier texte        
            Dim lecture As System.IO.StreamReader
            Dim s As String
            Dim sData() As String
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            lecture = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do

                    s = lecture.ReadLine 'Lecture d'une ligne du fichier                
                    If Not s Is Nothing Then
                        sData = s.Split(sSeperator)  'Typage de chaque colonne
                        fichierLigne = New ListViewItem(sData) 'Chargement de l'élément dans la liste 4
                        ListView4.Items.Add(fichierLigne)
                    End If
                Loop Until s Is Nothing

                lecture.Close()

            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, filling ListView5 with the question rows and falling back to
    ''' textfile5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fichier As ArrayList = New ArrayList()
        Fill_TreeView5 = False
        Try
            Dim fichierLigne As ListViewItem    'Les éléments du fichier à partir du fichier texte        
            Dim lecture As System.IO.StreamReader
            Dim s As String
            Dim sData() As String
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            lecture = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do

                    s = lecture.ReadLine 'Lecture d'une ligne du fichier                
                    If Not s Is Nothing Then
                        sData = s.Split(sSeperator)  'Typage de chaque colonne
                        fichierLigne = New ListViewItem(sData) 'Chargement de l'élément dans la liste 5
                        ListView5.Items.Add(fichierLigne)
                    End If
                Loop Until s Is Nothing

                lecture.Close()

            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try

    End Function


    ''' <summary>
    ''' Starts a timed question for the chosen level. It loads the countdown from ListView4 row 0
    ''' column 2, draws a random row of ListView5 and shows a prompt built from that row's columns.
    ''' It keeps the expected answer in Tampon1Ok and locks the level selector until the answer is
    ''' submitted. The branches differ mainly in the columns read and in Reste's visibility.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            ' The timer starts before the duration is written to Chrono. Its ticks are raised on
            ' the same UI thread, so none can run before this handler finishes.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim min As Integer
            Randomize()
            ' Rnd lies in [0, 1), so min is 0 to 19 and Nombre2 is 1 to 100. Nombre1 is then a
            ' multiple of Nombre2 from 0 up to 19 × 100 = 1900.
            min = CInt(Int(20 * (Rnd() + 0)))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * min
            i = ListView5.Items.Count

            ' Int(Count × Rnd) gives 0 to Count − 1; for example, 12 rows and Rnd 0.99 give
            ' Int(11.88) = 11. With no rows, i is 0 and the indexer throws.
            i = CInt(Int(i * (Rnd() + 0)))

            QuestionPronom = ListView5.Items(i)

            'Masquage de la reponse dans l'operation

            OperationFait.Text = QuestionPronom.SubItems(0).Text + QuestionPronom.SubItems(1).Text
            ' Level 0 uses columns 0 to 2. Columns 0 and 1 form the shown prompt, and column 2 is
            ' the expected answer, kept out of sight in Tampon1Ok.
            Tampon1Ok.Text = QuestionPronom.SubItems(2).Text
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
            ' Locking the level selector stops a new draw from replacing QuestionPronom while the
            ' timer runs; the answer handler re-enables it.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Level 1 draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100, while the question
            ' itself comes from columns 3 to 5.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count

            i = CInt(Int(i * (Rnd() + 0)))

            QuestionPronom = ListView5.Items(i)

            'Masquage de la reponse dans l'operation

            OperationFait.Text = QuestionPronom.SubItems(3).Text + QuestionPronom.SubItems(4).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(5).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only level 1 shows and enables Reste; levels 0 and 2 hide it.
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
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count

            i = CInt(Int(i * (Rnd() + 0)))

            QuestionPronom = ListView5.Items(i)

            'Masquage de la reponse dans l'operation

            OperationFait.Text = QuestionPronom.SubItems(6).Text + QuestionPronom.SubItems(7).Text + QuestionPronom.SubItems(8).Text + QuestionPronom.SubItems(9).Text
            ' Level 2 joins columns 6 to 9 as the prompt and expects column 10.
            Tampon1Ok.Text = QuestionPronom.SubItems(10).Text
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

    ''' <summary>
    ''' Base64 ciphertexts of the pupil's answer and the expected answer from the latest submission,
    ''' written into the result row.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' Scores the submitted answer for the current level and stops the timer. It shows the matching
    ''' picture and label and takes observation and points from ListView4 row 0 on success or row 1
    ''' on failure. It then appends a result row to ListView1 and rewrites the whole result file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        If NiveauFait.SelectedIndex = 0 Then

            ' Level 0 puts the answer before column 1, so EnonceFait shows the pupil's sentence
            ' and ReponseEnonce the expected one.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text + QuestionPronom.SubItems(1).Text
            ReponseEnonce.Text = ReponseOk.Text + QuestionPronom.SubItems(1).Text
            ' The test is an exact text comparison, so a trailing space counts as wrong. The = and
            ' <> blocks exclude each other, so exactly one of them runs.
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
                ' Elapsed time is the configured duration minus what is left on Chrono, e.g. 60 −
                ' 45 = 15. The timer was stopped first, so Chrono no longer changes.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
            If Reponse.Text <> Tampon1Ok.Text Then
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

        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 puts column 3 before the answer to form both statements.
            EnonceFait.Text = QuestionPronom.SubItems(3).Text + Reponse.Text
            ReponseEnonce.Text = QuestionPronom.SubItems(3).Text + ReponseOk.Text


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
            If Reponse.Text <> Tampon1Ok.Text Then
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
            ' Level 2 places the answer between columns 6 and 8. Comparing with ReponseOk is the
            ' same test as in the other levels, because ReponseOk was just copied from Tampon1Ok.
            EnonceFait.Text = QuestionPronom.SubItems(6).Text + Reponse.Text + QuestionPronom.SubItems(8).Text
            ReponseEnonce.Text = QuestionPronom.SubItems(6).Text + ReponseOk.Text + QuestionPronom.SubItems(8).Text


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
            If Reponse.Text <> ReponseOk.Text Then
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
        ' Both branches append the same 15-column row, and With binds to the item that Items.Add
        ' returns. The column order must match the writer below.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                'Encrypter la reponse de l'utilisateur

                Dim StrEncoder() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES needs an 8-byte key, which these eight ASCII characters give in UTF-8. The
                ' same bytes serve as IV, so identical answers always encrypt to identical text.
                Dim CleEncodage() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim objDES As New DESCryptoServiceProvider
                objDES.Key = CleEncodage
                objDES.IV = CleEncodage
                Dim objDESEncrypteur As ICryptoTransform = objDES.CreateEncryptor
                ' TransformFinalBlock pads with the default PKCS7, so a 10-byte answer becomes 16
                ' bytes, which is 24 Base64 characters. Base64 output never contains '|', so the
                ' file separator stays unambiguous.
                Dim StrResultat As Byte() = objDESEncrypteur.TransformFinalBlock(StrEncoder, 0, StrEncoder.Length)
                reponseCoder = Convert.ToBase64String(StrResultat)
                .SubItems.Add(reponseCoder)

                'Fin de l'Encryption


                'Encrypter la reponse attendue

                Dim StrEncoder2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' A separate provider instance with the same key and IV gives the expected answer
                ' the same deterministic encoding as the pupil's.
                Dim CleEncodage2() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim objDES2 As New DESCryptoServiceProvider
                objDES2.Key = CleEncodage2
                objDES2.IV = CleEncodage2
                Dim objDESEncrypteur2 As ICryptoTransform = objDES2.CreateEncryptor
                Dim StrResultat2 As Byte() = objDESEncrypteur2.TransformFinalBlock(StrEncoder2, 0, StrEncoder2.Length)
                reponseOkCoder = Convert.ToBase64String(StrResultat2)
                .SubItems.Add(reponseOkCoder)

                'Fin de l'Encryption

                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With

        Else

            ' Same row layout and encryption as the branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                'Encrypter la reponse de l'utilisateur

                Dim StrEncoder() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim CleEncodage() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim objDES As New DESCryptoServiceProvider
                objDES.Key = CleEncodage
                objDES.IV = CleEncodage
                Dim objDESEncrypteur As ICryptoTransform = objDES.CreateEncryptor
                Dim StrResultat As Byte() = objDESEncrypteur.TransformFinalBlock(StrEncoder, 0, StrEncoder.Length)
                reponseCoder = Convert.ToBase64String(StrResultat)
                .SubItems.Add(reponseCoder)

                'Fin de l'Encryption


                'Encrypter la reponse attendue

                Dim StrEncoder2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim CleEncodage2() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim objDES2 As New DESCryptoServiceProvider
                objDES2.Key = CleEncodage2
                objDES2.IV = CleEncodage2
                Dim objDESEncrypteur2 As ICryptoTransform = objDES2.CreateEncryptor
                Dim StrResultat2 As Byte() = objDESEncrypteur2.TransformFinalBlock(StrEncoder2, 0, StrEncoder2.Length)
                reponseOkCoder = Convert.ToBase64String(StrResultat2)
                .SubItems.Add(reponseOkCoder)

                'Fin de l'Encryption

                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With

        End If


        ' Clears the per-question fields and refreshes the date for the next row; subject, lesson
        ' and level stay selected.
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


        ' The writer overwrites textfile1 with every row of ListView1, including rows loaded at
        ' startup, one '|'-joined line each. Each row needs at least 15 columns or SubItems(14)
        ' throws, and a '|' typed into any field would shift columns when Fill_TreeView splits the
        ' file again.
        Dim sw As New StreamWriter(textfile1)
        
        For Each fichierLigne As ListViewItem In ListView1.Items
            sw.WriteLine(fichierLigne.Text & "|" & fichierLigne.SubItems(1).Text & "|" & fichierLigne.SubItems(2).Text & "|" & fichierLigne.SubItems(3).Text & "|" & fichierLigne.SubItems(4).Text & "|" & fichierLigne.SubItems(5).Text & "|" & fichierLigne.SubItems(6).Text & "|" & fichierLigne.SubItems(7).Text & "|" & fichierLigne.SubItems(8).Text & "|" & fichierLigne.SubItems(9).Text & "|" & fichierLigne.SubItems(10).Text & "|" & fichierLigne.SubItems(11).Text & "|" & fichierLigne.SubItems(12).Text & "|" & fichierLigne.SubItems(13).Text & "|" & fichierLigne.SubItems(14).Text)

        Next
        sw.Close()


        ' The scoring branch already enabled BtnOperation; only submitting is switched off here
        ' until the next question.
        BtnReponse.Enabled = False

    End Sub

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
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Read when scoring: row 0 holds the success observation and points plus the duration in
    ''' column 2, and row 1 holds the failure observation and points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question rows, each carrying the prompt and expected answer for every level in fixed
    ''' columns.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
End Class
