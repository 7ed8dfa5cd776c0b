Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 and Nombre2 get new random values for each question, with Nombre2 from 1 to 100 and
    ''' Nombre1 a multiple of it. Both are cleared after each result.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReponseOk receives the expected answer only when a result is recorded. While a question is
    ''' open, the expected answer is held in Tampon1Ok and ReponseOk is kept empty.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 drives the countdown held in Chrono. Timer1_Tick decrements it and records a timeout
    ''' when it reaches zero.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' masquer is made visible at the start of Load and hidden once a question is displayed.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 is the results history: one 15-column row per answered or timed-out question. The
    ''' whole list is saved to textfile1 after each addition.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 to ListView4 hold tables loaded in Load. ListView4 row 0 scores a correct answer
    ''' and also gives the countdown start in column 2. Row 1 scores a wrong or late answer.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 is the question bank: column 0 is the question text and column 1 the expected
    ''' answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' i holds the index of the current question in ListView5 and is 0 until the first random draw.
    ''' </summary>
    Dim i As Integer
    Dim d As Integer
    Dim item4 As ListViewItem
    ''' <summary>
    ''' These hold the Base64 ciphertexts of the given and expected answers from the last recorded
    ''' row.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' Loads the five data files, then sets up a first question immediately and starts its
    ''' countdown. The index reads below assume those files filled enough rows.
    ''' </summary>
    Private Sub PrimaireDevoirCultureGenerale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' A Fill_TreeView failure shows only in its Boolean result, which is not checked here. A
        ' file that could not be read leaves its list empty, and a later Items(...) read on that
        ' list throws.
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Me.Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Me.Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Me.Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Me.Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCultureGenerale.txt", "|")

        ' Adds level "1" and shows it as the selected text, so it is what the first recorded row
        ' carries.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = (NiveauFait.Items(0))

        ' Sets an initial hidden state, most of which is overwritten later in this handler when
        ' the first question is set up.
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

        ' DateDuJour holds the timestamp that goes into column 0 of the next recorded row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject comes from ListView2 row 5 and the lesson from ListView3 row 0, column 4.
        ' The files must provide at least six subject rows and five lesson columns, or Load stops
        ' with an index exception.
        MatiereFait.Text = ListView2.Items(5).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(4).Text

        ' i is still 0 here, so this takes the first question, and ListView5 must not be empty.
        ' The random draw below replaces it.
        QuestionCultureGenerale = ListView5.Items(i)
        ' Tick events run on the UI thread, so none can fire before Chrono gets its starting value
        ' on the next line.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim facteur As Integer
        Randomize()

        ' Rnd returns a value in [0, 1), so facteur is 0 to 19 and Nombre2 is 1 to 100. For
        ' example, Rnd values 0.5 then 0.237 give facteur 10, Nombre2 24 and Nombre1 240.
        facteur = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * facteur


        ' Picks a random row, since Int(Count * Rnd) lies in 0 to Count-1. With 12 questions and
        ' Rnd 0.99 this gives 11.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        QuestionCultureGenerale = ListView5.Items(i)

        ' OperationFait shows the question, and Tampon1Ok keeps the expected answer until
        ' BtnReponse_Click or a timeout copies it into ReponseOk.
        OperationFait.Text = QuestionCultureGenerale.SubItems(0).Text
        Tampon1Ok.Text = QuestionCultureGenerale.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        ' Enables typing and the countdown display. BtnReponse stays off until the answer box
        ' changes, and BtnOperation stays off until the question is closed.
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

    'Méthode de remplissage treeview1
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file line by line into ListView1, splitting each line on "|". The first field
        ' becomes the item text and the rest its subitems, so "a|b|c" gives item "a" with subitems
        ' "b" and "c". A missing file makes the StreamReader constructor throw, so the method
        ' returns False and adds nothing.
        Dim arrValues() As String
        Dim arrItems As New ArrayList
        Dim bResult As Boolean = False 'default to False (assume error)
        Try

            Dim newItem As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim Texte As String
            Texte = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so lines are split on "|" whatever the caller
            ' passes.
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    Texte = objReader.ReadLine
                    ' ReadLine returns Nothing at end of file, which both ends the loop and is
                    ' skipped here. An empty line still adds an item with empty text.
                    If Not Texte Is Nothing Then
                        arrValues = Texte.Split(sSeperator)
                        newItem = New ListViewItem(arrValues)
                        ListView1.Items.Add(newItem)
                    End If

                Loop Until Texte Is Nothing
                objReader.Close()
            End If
            bResult = True 'Successful!
        Catch expErr As Exception
        End Try
        ' bResult is still False if an exception skipped the success assignment.
        Return bResult
    End Function
    'Méthode de Remplissage treeview2
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        ' Uses the same reading loop as Fill_TreeView, but into ListView2, the subject list read
        ' in Load. An empty path falls back to textfile2.
        Dim arrValues() As String
        Dim arrItems As New ArrayList

        Dim bResult As Boolean = False
        Try


            Dim newItem As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim Texte As String
            Texte = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    Texte = objReader.ReadLine
                    If Not Texte Is Nothing Then
                        arrValues = Texte.Split(sSeperator)
                        newItem = New ListViewItem(arrValues)
                        ListView2.Items.Add(newItem)
                    End If

                Loop Until Texte Is Nothing
                objReader.Close()
            End If
            bResult = True 'Successful!
        Catch expErr As Exception
        End Try
        Return bResult
    End Function
    'Méthode de Remplissage treeview3
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        ' Uses the same reading loop, but into ListView3, the lesson table read in Load. An empty
        ' path falls back to textfile3.
        Dim arrValues() As String
        Dim arrItems As New ArrayList

        Dim bResult As Boolean = False
        Try


            Dim newItem As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim Texte As String
            Texte = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    Texte = objReader.ReadLine
                    If Not Texte Is Nothing Then
                        arrValues = Texte.Split(sSeperator)
                        newItem = New ListViewItem(arrValues)
                        ListView3.Items.Add(newItem)
                    End If

                Loop Until Texte Is Nothing
                objReader.Close()
            End If
            bResult = True 'Successful!
        Catch expErr As Exception
        End Try
        Return bResult
    End Function
    'Méthode de Remplissage treeview4
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        ' Uses the same reading loop, but into ListView4, whose rows supply the remark, points and
        ' countdown start. An empty path falls back to textfile4.
        Dim arrValues() As String
        Dim arrItems As New ArrayList

        Dim bResult As Boolean = False
        Try


            Dim newItem As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim Texte As String
            Texte = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    Texte = objReader.ReadLine
                    If Not Texte Is Nothing Then
                        arrValues = Texte.Split(sSeperator)
                        newItem = New ListViewItem(arrValues)
                        ListView4.Items.Add(newItem)
                    End If

                Loop Until Texte Is Nothing
                objReader.Close()
            End If
            bResult = True 'Successful!
        Catch expErr As Exception
        End Try
        Return bResult
    End Function
    'Méthode de Remplissage treeview5
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        ' Uses the same reading loop, but into ListView5, the question bank drawn from by random
        ' index. An empty path falls back to textfile5.
        Dim arrValues() As String
        Dim arrItems As New ArrayList

        Dim bResult As Boolean = False
        Try


            Dim newItem As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim Texte As String
            Texte = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    Texte = objReader.ReadLine
                    If Not Texte Is Nothing Then
                        arrValues = Texte.Split(sSeperator)
                        newItem = New ListViewItem(arrValues)
                        ListView5.Items.Add(newItem)
                    End If

                Loop Until Texte Is Nothing
                objReader.Close()
            End If
            bResult = True 'Successful!
        Catch expErr As Exception
        End Try
        Return bResult
    End Function
    'Méthode du bouton Bouton Réponse
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Puts the expected answer into ReponseOk, then the given and expected answers into the
        ' two statement fields, which become columns 8 and 9 of the recorded row.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' This is an exact text comparison, so "Paris" against "Paris " counts as wrong. The two
        ' If blocks test = and <> on the same unchanged values, so exactly one of them runs.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer here keeps Timer1_Tick from also recording this question as a
            ' timeout when the count reaches zero.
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
            ' A correct answer is scored from ListView4 row 0.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed ticks are the starting count minus the remaining count, for example 30 - 18
            ' = 12.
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
            ' A wrong answer takes its remark and points from ListView4 row 1, and Temps is
            ' computed as for a correct one.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        Dim item9 As ListViewItem

        ' Both branches add the same 15-column row; only the local variable names differ.
        If ListView1.Items.Count = 0 Then
            item9 = ListView1.Items.Add(DateDuJour.Text)
            item9.SubItems.Add(NomUtilisateur.Text)
            item9.SubItems.Add(MatiereFait.Text)
            item9.SubItems.Add(LessonFait.Text)
            item9.SubItems.Add(NiveauFait.Text)
            item9.SubItems.Add(OperationFait.Text)
            ' The given answer is turned into UTF-8 bytes, DES-encrypted with one fixed eight-byte
            ' literal as key and IV, then Base64-encoded. DES needs exactly eight bytes for both,
            ' and padding rounds up to whole blocks, so 9 bytes become 16 bytes and 24 Base64
            ' characters.
            Dim bytesToBeEncrypted() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim passwordBytes() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim sercryptprovider As New DESCryptoServiceProvider
            sercryptprovider.Key = passwordBytes
            sercryptprovider.IV = passwordBytes
            Dim sercrypt As ICryptoTransform = sercryptprovider.CreateEncryptor
            Dim bytesCrypted() As Byte = sercrypt.TransformFinalBlock(bytesToBeEncrypted, 0, bytesToBeEncrypted.Length)
            reponseCoder = Convert.ToBase64String(bytesCrypted)
            item9.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted the same way for column 7.
            Dim bytesToBeEncrypted2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim passwordBytes2() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim sercryptprovider2 As New DESCryptoServiceProvider
            sercryptprovider2.Key = passwordBytes2
            sercryptprovider2.IV = passwordBytes2
            Dim sercrypt2 As ICryptoTransform = sercryptprovider2.CreateEncryptor
            Dim bytesCrypted2() As Byte = sercrypt2.TransformFinalBlock(bytesToBeEncrypted2, 0, bytesToBeEncrypted2.Length)
            reponseOkCoder = Convert.ToBase64String(bytesCrypted2)
            item9.SubItems.Add(reponseOkCoder)
            item9.SubItems.Add(EnonceFait.Text)
            item9.SubItems.Add(ReponseEnonce.Text)
            item9.SubItems.Add(Observation.Text)
            item9.SubItems.Add(Temps.Text)
            item9.SubItems.Add(Point.Text)
            ' Columns 13 and 14 come from Reste, which this form keeps hidden, and ResteOk. Reste
            ' is cleared after each row but ResteOk is not.
            item9.SubItems.Add(Reste.Text)
            item9.SubItems.Add(ResteOk.Text)

            item9 = Nothing
        Else
            Dim item10 As ListViewItem
            'ce bloc de code se refere à aux autre tour où la liste n'est vide
            item10 = ListView1.Items.Add(DateDuJour.Text)
            item10.SubItems.Add(NomUtilisateur.Text)
            item10.SubItems.Add(MatiereFait.Text)
            item10.SubItems.Add(LessonFait.Text)
            item10.SubItems.Add(NiveauFait.Text)
            item10.SubItems.Add(OperationFait.Text)
            Dim bytesToBeEncrypted3() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim passwordBytes3() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim sercryptprovider3 As New DESCryptoServiceProvider
            sercryptprovider3.Key = passwordBytes3
            sercryptprovider3.IV = passwordBytes3
            Dim sercrypt3 As ICryptoTransform = sercryptprovider3.CreateEncryptor
            Dim bytesCrypted3() As Byte = sercrypt3.TransformFinalBlock(bytesToBeEncrypted3, 0, bytesToBeEncrypted3.Length)
            reponseCoder = Convert.ToBase64String(bytesCrypted3)
            item10.SubItems.Add(reponseCoder)

            Dim bytesToBeEncrypted4() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim passwordBytes4() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim sercryptprovider4 As New DESCryptoServiceProvider
            sercryptprovider4.Key = passwordBytes4
            sercryptprovider4.IV = passwordBytes4
            Dim sercrypt4 As ICryptoTransform = sercryptprovider4.CreateEncryptor
            Dim bytesCrypted4() As Byte = sercrypt4.TransformFinalBlock(bytesToBeEncrypted4, 0, bytesToBeEncrypted4.Length)
            reponseOkCoder = Convert.ToBase64String(bytesCrypted4)
            item10.SubItems.Add(reponseOkCoder)
            item10.SubItems.Add(EnonceFait.Text)
            item10.SubItems.Add(ReponseEnonce.Text)
            item10.SubItems.Add(Observation.Text)
            item10.SubItems.Add(Temps.Text)
            item10.SubItems.Add(Point.Text)
            item10.SubItems.Add(Reste.Text)
            item10.SubItems.Add(ResteOk.Text)

            item10 = Nothing
        End If


        ' Prepares for the next question with a fresh timestamp and cleared inputs, while subject,
        ' lesson and level carry over.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing a non-empty Reponse fires Reponse_TextChanged, which enables BtnReponse. The
        ' disable at the end of this handler must stay after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        Dim s As StreamWriter
        ' Overwrites textfile1 with all of ListView1, one "|"-joined line of 15 fields per row. A
        ' row with fewer than 15 columns makes SubItems(14) throw.
        s = New StreamWriter(textfile1)
        Dim item11 As ListViewItem
        For Each item11 In ListView1.Items
            s.WriteLine(item11.Text & "|" & item11.SubItems(1).Text & "|" & item11.SubItems(2).Text & "|" & item11.SubItems(3).Text & "|" & item11.SubItems(4).Text & "|" & item11.SubItems(5).Text & "|" & item11.SubItems(6).Text & "|" & item11.SubItems(7).Text & "|" & item11.SubItems(8).Text & "|" & item11.SubItems(9).Text & "|" & item11.SubItems(10).Text & "|" & item11.SubItems(11).Text & "|" & item11.SubItems(12).Text & "|" & item11.SubItems(13).Text & "|" & item11.SubItems(14).Text)
        Next
        s.Close()


        ' BtnOperation, enabled in either result branch, is now the way to draw the next question.
        BtnReponse.Enabled = False


    End Sub
    'Méthode pour le bouton opération
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Starts a new round: it restarts the countdown from ListView4 row 0, column 2, draws a
        ' random question and re-enables the answer box.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Dim facteur As Integer
        Randomize()

        ' Makes the same draws as in Load: facteur from 0 to 19, Nombre2 from 1 to 100, and
        ' Nombre1 their product.
        facteur = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

        Nombre1.Text = Nombre2.Text * facteur

        ' Draws a random question index from 0 to Count-1. An empty ListView5 makes Items(0)
        ' throw.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        QuestionCultureGenerale = ListView5.Items(i)

        OperationFait.Text = QuestionCultureGenerale.SubItems(0).Text
        Tampon1Ok.Text = QuestionCultureGenerale.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        masquer.Visible = False
        ' BtnOperation stays disabled until the round ends, so a second click cannot restart the
        ' countdown mid-question.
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
    'Méthode pour le Timer
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Each tick converts Chrono's text, decrements it and stores it back, so "7" becomes "6".
        Chrono.Text -= 1


        ' At zero the question closes unanswered, with the same result bookkeeping as
        ' BtnReponse_Click but scored from ListView4 row 1.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer is revealed, and whatever was typed so far is recorded as the
            ' given answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full starting count.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            Dim item5 As ListViewItem

            ' Builds the same 15-column row with the same encryption as BtnReponse_Click.
            If ListView1.Items.Count = 0 Then
                item5 = ListView1.Items.Add(DateDuJour.Text)
                item5.SubItems.Add(NomUtilisateur.Text)
                item5.SubItems.Add(MatiereFait.Text)
                item5.SubItems.Add(LessonFait.Text)
                item5.SubItems.Add(NiveauFait.Text)
                item5.SubItems.Add(OperationFait.Text)
                Dim bytesToBeEncrypted() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim passwordBytes() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim sercryptprovider As New DESCryptoServiceProvider
                sercryptprovider.Key = passwordBytes
                sercryptprovider.IV = passwordBytes
                Dim sercrypt As ICryptoTransform = sercryptprovider.CreateEncryptor
                Dim bytesCrypted() As Byte = sercrypt.TransformFinalBlock(bytesToBeEncrypted, 0, bytesToBeEncrypted.Length)
                reponseCoder = Convert.ToBase64String(bytesCrypted)
                item5.SubItems.Add(reponseCoder)

                Dim bytesToBeEncrypted2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim passwordBytes2() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim sercryptprovider2 As New DESCryptoServiceProvider
                sercryptprovider2.Key = passwordBytes2
                sercryptprovider2.IV = passwordBytes2
                Dim sercrypt2 As ICryptoTransform = sercryptprovider2.CreateEncryptor
                Dim bytesCrypted2() As Byte = sercrypt2.TransformFinalBlock(bytesToBeEncrypted2, 0, bytesToBeEncrypted2.Length)
                reponseOkCoder = Convert.ToBase64String(bytesCrypted2)
                item5.SubItems.Add(reponseOkCoder)
                item5.SubItems.Add(EnonceFait.Text)
                item5.SubItems.Add(ReponseEnonce.Text)
                item5.SubItems.Add(Observation.Text)
                item5.SubItems.Add(Temps.Text)
                item5.SubItems.Add(Point.Text)
                item5.SubItems.Add(Reste.Text)
                item5.SubItems.Add(ResteOk.Text)

                item5 = Nothing
            Else
                Dim item8 As ListViewItem
                'ce bloc de code se refere à aux autre tour où la liste n'est vide
                item8 = ListView1.Items.Add(DateDuJour.Text)
                item8.SubItems.Add(NomUtilisateur.Text)
                item8.SubItems.Add(MatiereFait.Text)
                item8.SubItems.Add(LessonFait.Text)
                item8.SubItems.Add(NiveauFait.Text)
                item8.SubItems.Add(OperationFait.Text)
                Dim bytesToBeEncrypted3() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim passwordBytes3() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim sercryptprovider3 As New DESCryptoServiceProvider
                sercryptprovider3.Key = passwordBytes3
                sercryptprovider3.IV = passwordBytes3
                Dim sercrypt3 As ICryptoTransform = sercryptprovider3.CreateEncryptor
                Dim bytesCrypted3() As Byte = sercrypt3.TransformFinalBlock(bytesToBeEncrypted3, 0, bytesToBeEncrypted3.Length)
                reponseCoder = Convert.ToBase64String(bytesCrypted3)
                item8.SubItems.Add(reponseCoder)

                Dim bytesToBeEncrypted4() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim passwordBytes4() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim sercryptprovider4 As New DESCryptoServiceProvider
                sercryptprovider4.Key = passwordBytes4
                sercryptprovider4.IV = passwordBytes4
                Dim sercrypt4 As ICryptoTransform = sercryptprovider4.CreateEncryptor
                Dim bytesCrypted4() As Byte = sercrypt4.TransformFinalBlock(bytesToBeEncrypted4, 0, bytesToBeEncrypted4.Length)
                reponseOkCoder = Convert.ToBase64String(bytesCrypted4)
                item8.SubItems.Add(reponseOkCoder)
                item8.SubItems.Add(EnonceFait.Text)
                item8.SubItems.Add(ReponseEnonce.Text)
                item8.SubItems.Add(Observation.Text)
                item8.SubItems.Add(Temps.Text)
                item8.SubItems.Add(Point.Text)
                item8.SubItems.Add(Reste.Text)
                item8.SubItems.Add(ResteOk.Text)

                item8 = Nothing
            End If



            ' Resets the form for the next round; subject, lesson and level are kept.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text

            OperationFait.Text = ""
            ' Clearing a non-empty Reponse fires Reponse_TextChanged and enables BtnReponse until
            ' the disable below.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            Dim s As StreamWriter
            ' Rewrites the full history file, as after an answer.
            s = New StreamWriter(textfile1)
            Dim item7 As ListViewItem
            For Each item7 In ListView1.Items
                s.WriteLine(item7.Text & "|" & item7.SubItems(1).Text & "|" & item7.SubItems(2).Text & "|" & item7.SubItems(3).Text & "|" & item7.SubItems(4).Text & "|" & item7.SubItems(5).Text & "|" & item7.SubItems(6).Text & "|" & item7.SubItems(7).Text & "|" & item7.SubItems(8).Text & "|" & item7.SubItems(9).Text & "|" & item7.SubItems(10).Text & "|" & item7.SubItems(11).Text & "|" & item7.SubItems(12).Text & "|" & item7.SubItems(13).Text & "|" & item7.SubItems(14).Text)
            Next
            s.Close()


            ' The answer button is disabled after the clearing above so the TextChanged handler
            ' cannot leave it enabled. BtnOperation then starts the next round.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer text, including clearing done by code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
