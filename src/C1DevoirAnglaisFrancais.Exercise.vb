Imports System.Runtime.InteropServices
Imports System.Media
Imports WMPLib
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Drawing2D.GraphicsPath
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Partial Public Class C1DevoirAnglaisFrancais
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads five pipe-separated files from under chemin into ListView1 to ListView5, then asks the
    ''' first question at once, repeating the set-up in BtnOperation_Click. The Fill results are not
    ''' checked. If ListView2 has fewer than four rows, or ListView3, ListView4 or ListView5 is
    ''' empty, the Items lookups below throw.
    ''' </summary>
    Private Sub C1DevoirAnglaisFrancais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' ListView1 receives the log rows. BtnReponse_Click and Timer1_Tick write the whole of
        ' ListView1 to textfile1, so rows loaded here are kept in every later save.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView4 supplies the countdown start (row 0, column 2), the remark and points for a
        ' right answer (row 0) and those for a miss (row 1).
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 is the question bank. Columns 0 and 1 form the displayed question, column 1
        ' alone starts the logged statement, and column 2 is the expected translation.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt")

        ' This form offers a single level, so index 0 is the one selected.
        NiveauFait.Items.Add("Traduction Anglais-Français")
        NiveauFait.Text = NiveauFait.Items(0)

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
        ' Fixed cells pick the subject (ListView2 row 3) and the lesson (ListView3 row 0, column
        ' 3), which are written into every log row.
        MatiereFait.Text = ListView2.Items(3).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(3).Text

        QuestionAnglaisFrancais = ListView5.Items(i)
        ' Timer1 raises Tick on the UI thread, so no tick can run before this handler returns.
        ' Filling Chrono after Start is therefore fine.
        Timer1.Start()

        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim Intervalle As Integer

        Randomize()
        ' Intervalle is 0 to 19 and Nombre2 is 1 to 100. Nombre1 is their product through implicit
        ' text-number conversion: 5 and "12" give "60". The answer check does not use these boxes.
        Intervalle = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Intervalle

        i = ListView5.Items.Count
        ' With n rows, Int(n * Rnd) gives 0 to n - 1, always a valid index unless ListView5 is
        ' empty.
        i = Int(i * (Rnd() + 0))
        QuestionAnglaisFrancais = ListView5.Items(i)

        ' Column 0 and column 1 are joined with no separator. The expected answer stays in
        ' Tampon1Ok until the answer is checked or time runs out.
        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text & QuestionAnglaisFrancais.SubItems(1).Text
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text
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
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one ListViewItem per line; the first field
    ''' becomes the item text and the rest become its subitems. It returns True when the read
    ''' completes and False if anything throws, and the empty Catch hides the cause. An empty path
    ''' falls back to textfile1, and the separator argument is always replaced by '|'.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItems() As String
        Dim sNodeText As New ArrayList
        Fill_TreeView = False
        Try
            'load the file to a dynamic collection
            Dim reader As StreamReader
            Dim sHolder As String
            Dim nodX As ListViewItem

            sHolder = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' A missing file already throws here, so the function ends in the Catch returning
            ' False, with the list left as it was.
            reader = New StreamReader(sPath)


            If File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop. Rows are appended,
                ' never replaced, so calling this twice doubles the list.
                Do
                    sHolder = reader.ReadLine()
                    If Not sHolder Is Nothing Then
                        ' Each '|' starts a new column, so a line with 15 fields yields item text
                        ' plus 14 subitems, matching the rows the save loops write. An empty line
                        ' still gives one item with empty text.
                        sItems = sHolder.Split(sSeperator)

                        nodX = New ListViewItem(sItems)
                        ListView1.Items.Add(nodX)
                    End If
                Loop Until sHolder Is Nothing
                reader.Close()
            End If

            Fill_TreeView = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView2, falling back to textfile2 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItems() As String
        Dim sNodeText As New ArrayList
        Fill_TreeView2 = False
        Try

            'load the file to a dynamic collection
            Dim reader As StreamReader
            Dim sHolder As String
            Dim nodX As ListViewItem


            sHolder = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            reader = New StreamReader(sPath)


            If File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sHolder = reader.ReadLine()
                    If Not sHolder Is Nothing Then
                        sItems = sHolder.Split(sSeperator)

                        nodX = New ListViewItem(sItems)
                        ListView2.Items.Add(nodX)
                    End If
                Loop Until sHolder Is Nothing
                reader.Close()
            End If

            Fill_TreeView2 = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView3, falling back to textfile3 on an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItems() As String
        Dim sNodeText As New ArrayList
        Fill_TreeView3 = False
        Try

            'load the file to a dynamic collection
            Dim reader As StreamReader
            Dim sHolder As String
            Dim nodX As ListViewItem


            sHolder = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            reader = New StreamReader(sPath)


            If File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sHolder = reader.ReadLine()
                    If Not sHolder Is Nothing Then
                        sItems = sHolder.Split(sSeperator)

                        nodX = New ListViewItem(sItems)
                        ListView3.Items.Add(nodX)
                    End If
                Loop Until sHolder Is Nothing
                reader.Close()
            End If

            Fill_TreeView3 = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView4, falling back to textfile4 on an empty path;
    ''' Load and the scoring code depend on its first two rows.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItems() As String
        Dim sNodeText As New ArrayList
        Fill_TreeView4 = False
        Try

            'load the file to a dynamic collection
            Dim reader As StreamReader
            Dim sHolder As String
            Dim nodX As ListViewItem


            sHolder = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            reader = New StreamReader(sPath)


            If File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sHolder = reader.ReadLine()
                    If Not sHolder Is Nothing Then
                        sItems = sHolder.Split(sSeperator)

                        nodX = New ListViewItem(sItems)
                        ListView4.Items.Add(nodX)
                    End If
                Loop Until sHolder Is Nothing
                reader.Close()
            End If

            Fill_TreeView4 = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView5, the question bank, falling back to textfile5
    ''' on an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItems() As String
        Dim sNodeText As New ArrayList
        Fill_TreeView5 = False
        Try

            'load the file to a dynamic collection
            Dim reader As StreamReader
            Dim sHolder As String
            Dim nodX As ListViewItem


            sHolder = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            reader = New StreamReader(sPath)


            If File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sHolder = reader.ReadLine()
                    If Not sHolder Is Nothing Then
                        sItems = sHolder.Split(sSeperator)

                        nodX = New ListViewItem(sItems)
                        ListView5.Items.Add(nodX)
                    End If
                Loop Until sHolder Is Nothing
                reader.Close()
            End If

            Fill_TreeView5 = True
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Checks the typed translation and scores it from ListView4 (row 0 when right, row 1 when
    ''' wrong). It then appends a 15-column row to ListView1 with both answers encrypted, clears the
    ''' form and rewrites textfile1 from the whole list. Both outcomes re-enable BtnOperation and
    ''' NiveauFait for the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is revealed before the comparison. Both statements start with column
        ' 1 of the question and " = ": column 1 "dog" with typed "chien" gives "dog = chien".
        ReponseOk.Text = Tampon1Ok.Text

        EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & Reponse.Text
        ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & ReponseOk.Text

        ' The typed text is compared with Tampon1Ok as entered, so a stray space makes the answer
        ' wrong. The two Ifs test opposite conditions, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first means Timer1_Tick cannot reach 0 and log this same question
            ' a second time as a miss.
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
            ' Elapsed time: with a start of 30 and 22 left on Chrono, Temps is 8.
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
            ' A wrong answer gets the same remark and points as a time-out, both from ListView4
            ' row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


        End If
        ' Both branches build the same row. Its columns, in the order the save loop writes them,
        ' are: date, user, subject, lesson, level, question, encrypted typed answer, encrypted
        ' expected answer, the two statements, remark, time, points, Reste and ResteOk.
        If ListView1.Items.Count() = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim sValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' Create an instance of DES cryptographic service 
                ' provider so that we can use the wide range of 
                ' functionalities it provides. 
                Dim sValue As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' DES takes an 8-byte key and IV, and the same UTF-8 bytes serve as both. Default
                ' CBC mode with PKCS7 padding pads to whole 8-byte blocks: a 5-byte answer becomes
                ' 8 bytes, or 12 Base64 characters, and a 9-byte answer becomes 16 bytes, or 24
                ' characters.
                Dim objDESprovider As New DESCryptoServiceProvider()

                ' Provide key required to initialize data encryption 
                ' standards instance. 
                objDESprovider.Key = sValue
                objDESprovider.IV = sValue

                ' Create cryptographic tranform. Convert data to 
                ' array of byte type.

                Dim objTransform As ICryptoTransform = _
                                    objDESprovider.CreateEncryptor()
                Dim fncCodeData As Byte() = _
                            objTransform.TransformFinalBlock(sValue1, _
                                    0, sValue1.Length)
                ' Base64 keeps the encrypted bytes in characters that never include '|', so the
                ' column split on reload stays intact. Reading the value back needs a decryptor
                ' built with the same key and IV.
                reponseCoder = Convert.ToBase64String(fncCodeData)
                .SubItems.Add(reponseCoder)

                Dim sValue3 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' Create an instance of DES cryptographic service 
                ' provider so that we can use the wide range of 
                ' functionalities it provides. 
                Dim sValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider2 As New DESCryptoServiceProvider()

                ' Provide key required to initialize data encryption 
                ' standards instance. 
                objDESprovider2.Key = sValue2
                objDESprovider2.IV = sValue2

                ' Create cryptographic tranform. Convert data to 
                ' array of byte type.

                Dim objTransform2 As ICryptoTransform = _
                                    objDESprovider2.CreateEncryptor()
                Dim fncCodeData2 As Byte() = _
                            objTransform2.TransformFinalBlock(sValue3, _
                                    0, sValue3.Length)
                ' The expected answer is encrypted separately with its own provider. reponseCoder
                ' and reponseOkCoder keep the last values written until the next row is logged.
                reponseOkCoder = Convert.ToBase64String(fncCodeData2)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                ' Reste stays hidden on this form, but its text and ResteOk's still fill the last
                ' two columns so every row keeps 15 fields.
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim sValue4 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' Create an instance of DES cryptographic service 
                ' provider so that we can use the wide range of 
                ' functionalities it provides. 
                Dim sValue5 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider3 As New DESCryptoServiceProvider()

                ' Provide key required to initialize data encryption 
                ' standards instance. 
                objDESprovider3.Key = sValue5
                objDESprovider3.IV = sValue5

                ' Create cryptographic tranform. Convert data to 
                ' array of byte type.

                Dim objTransform3 As ICryptoTransform = _
                                        objDESprovider3.CreateEncryptor()
                Dim fncCodeData3 As Byte() = _
                                objTransform3.TransformFinalBlock(sValue4, _
                                        0, sValue4.Length)
                reponseCoder = Convert.ToBase64String(fncCodeData3)
                .SubItems.Add(reponseCoder)

                Dim sValue6 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' Create an instance of DES cryptographic service 
                ' provider so that we can use the wide range of 
                ' functionalities it provides. 
                Dim sValue7 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider4 As New DESCryptoServiceProvider()

                ' Provide key required to initialize data encryption 
                ' standards instance. 
                objDESprovider4.Key = sValue7
                objDESprovider4.IV = sValue7

                ' Create cryptographic tranform. Convert data to 
                ' array of byte type.

                Dim objTransform4 As ICryptoTransform = _
                                    objDESprovider4.CreateEncryptor()
                Dim fncCodeData4 As Byte() = _
                            objTransform4.TransformFinalBlock(sValue6, _
                                    0, sValue6.Length)
                reponseOkCoder = Convert.ToBase64String(fncCodeData4)
                .SubItems.Add(reponseOkCoder)


                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        End If
        ' Prepares the next row with a fresh timestamp and the login from the Identification form.
        ' Clearing Reponse raises TextChanged, which enables BtnReponse; the last statement of
        ' this method disables it again, so it must stay after this block.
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
        ' The writer overwrites textfile1 with every row of ListView1, so the file mirrors the
        ' list, including rows loaded at start-up. Each row needs subitems up to index 14, or the
        ' loop throws.
        Dim monStream As New System.IO.StreamWriter(textfile1)
        Dim t As ListViewItem
        For Each t In ListView1.Items
            monStream.WriteLine(t.Text & "|" & t.SubItems(1).Text & "|" & t.SubItems(2).Text & "|" & t.SubItems(3).Text & "|" & t.SubItems(4).Text & "|" & t.SubItems(5).Text & "|" & t.SubItems(6).Text & "|" & t.SubItems(7).Text & "|" & t.SubItems(8).Text & "|" & t.SubItems(9).Text & "|" & t.SubItems(10).Text & "|" & t.SubItems(11).Text & "|" & t.SubItems(12).Text & "|" & t.SubItems(13).Text & "|" & t.SubItems(14).Text)
        Next
        monStream.Close()
        ' This stays after Reponse is cleared, because that clear enables the button through
        ' Reponse_TextChanged.
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the next question. It restarts the countdown from ListView4 row 0, column 2, draws a
    ''' random ListView5 row and unlocks the answer box. The same steps close the Load handler, so a
    ''' change to one should be made in both.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim Intervalle As Integer

        Randomize()
        Intervalle = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Intervalle


        i = ListView5.Items.Count
        ' Int(Count * Rnd) gives 0 to Count - 1: with 40 rows, a draw of 0.5 picks row 20. The
        ' same row can be drawn twice in a row.
        i = Int(i * (Rnd() + 0))
        QuestionAnglaisFrancais = ListView5.Items(i)

        OperationFait.Text = QuestionAnglaisFrancais.SubItems(0).Text & QuestionAnglaisFrancais.SubItems(1).Text
        Tampon1Ok.Text = QuestionAnglaisFrancais.SubItems(2).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        ' Locks the button and the level list while the question runs. BtnReponse_Click or
        ' Timer1_Tick re-enables them once the question is logged.
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts Chrono down by one per tick, converting its text to a number and back. At 0 the
    ''' question is a miss: the expected answer is shown and ListView4 row 1 gives the remark and
    ''' points. The row is appended to ListView1 exactly as in BtnReponse_Click, and textfile1 is
    ''' rewritten.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping keeps Chrono at 0, which the elapsed-time line below relies on.
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionAnglaisFrancais.SubItems(1).Text & " = " & ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' item4 is a class field set to the miss row of ListView4; the next two statements
            ' read the same row directly.
            item4 = ListView4.Items(1)
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full start value: a start of 30 gives 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            If ListView1.Items.Count() = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim sValue1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                    ' Create an instance of DES cryptographic service 
                    ' provider so that we can use the wide range of 
                    ' functionalities it provides. 
                    Dim sValue As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim objDESprovider As New DESCryptoServiceProvider()

                    ' Provide key required to initialize data encryption 
                    ' standards instance. 
                    objDESprovider.Key = sValue
                    objDESprovider.IV = sValue

                    ' Create cryptographic tranform. Convert data to 
                    ' array of byte type.

                    Dim objTransform As ICryptoTransform = _
                                        objDESprovider.CreateEncryptor()
                    Dim fncCodeData As Byte() = _
                                objTransform.TransformFinalBlock(sValue1, _
                                        0, sValue1.Length)
                    reponseCoder = Convert.ToBase64String(fncCodeData)
                    .SubItems.Add(reponseCoder)
                    Dim sValue3 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    ' Create an instance of DES cryptographic service 
                    ' provider so that we can use the wide range of 
                    ' functionalities it provides. 
                    Dim sValue2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim objDESprovider2 As New DESCryptoServiceProvider()

                    ' Provide key required to initialize data encryption 
                    ' standards instance. 
                    objDESprovider2.Key = sValue2
                    objDESprovider2.IV = sValue2

                    ' Create cryptographic tranform. Convert data to 
                    ' array of byte type.

                    Dim objTransform2 As ICryptoTransform = _
                                        objDESprovider2.CreateEncryptor()
                    Dim fncCodeData2 As Byte() = _
                                objTransform2.TransformFinalBlock(sValue3, _
                                        0, sValue3.Length)
                    reponseOkCoder = Convert.ToBase64String(fncCodeData2)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim sValue4 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    ' Create an instance of DES cryptographic service 
                    ' provider so that we can use the wide range of 
                    ' functionalities it provides. 
                    Dim sValue5 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim objDESprovider3 As New DESCryptoServiceProvider()

                    ' Provide key required to initialize data encryption 
                    ' standards instance. 
                    objDESprovider3.Key = sValue5
                    objDESprovider3.IV = sValue5

                    ' Create cryptographic tranform. Convert data to 
                    ' array of byte type.

                    Dim objTransform3 As ICryptoTransform = _
                                            objDESprovider3.CreateEncryptor()
                    Dim fncCodeData3 As Byte() = _
                                    objTransform3.TransformFinalBlock(sValue4, _
                                            0, sValue4.Length)
                    reponseCoder = Convert.ToBase64String(fncCodeData3)
                    .SubItems.Add(reponseCoder)

                    Dim sValue6 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    ' Create an instance of DES cryptographic service 
                    ' provider so that we can use the wide range of 
                    ' functionalities it provides. 
                    Dim sValue7 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim objDESprovider4 As New DESCryptoServiceProvider()

                    ' Provide key required to initialize data encryption 
                    ' standards instance. 
                    objDESprovider4.Key = sValue7
                    objDESprovider4.IV = sValue7

                    ' Create cryptographic tranform. Convert data to 
                    ' array of byte type.

                    Dim objTransform4 As ICryptoTransform = _
                                            objDESprovider4.CreateEncryptor()
                    Dim fncCodeData4 As Byte() = _
                            objTransform4.TransformFinalBlock(sValue6, _
                                    0, sValue6.Length)
                    reponseOkCoder = Convert.ToBase64String(fncCodeData4)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With

            End If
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
            Dim monStream As New System.IO.StreamWriter(textfile1)
            Dim t As ListViewItem
            For Each t In ListView1.Items
                monStream.WriteLine(t.Text & "|" & t.SubItems(1).Text & "|" & t.SubItems(2).Text & "|" & t.SubItems(3).Text & "|" & t.SubItems(4).Text & "|" & t.SubItems(5).Text & "|" & t.SubItems(6).Text & "|" & t.SubItems(7).Text & "|" & t.SubItems(8).Text & "|" & t.SubItems(9).Text & "|" & t.SubItems(10).Text & "|" & t.SubItems(11).Text & "|" & t.SubItems(12).Text & "|" & t.SubItems(13).Text & "|" & t.SubItems(14).Text)
            Next
            monStream.Close()
            BtnReponse.Enabled = False
            ' BtnOperation is re-enabled only here and in BtnReponse_Click, so the next question
            ' can start only after the current one is logged.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse, including clearing it by code, enables the answer button; the
    ''' handlers that clear it disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
