Imports System.io
Imports AxAcroPDFLib
Imports AxWMPLib

Partial Public Class DevoirQuestionnaireC1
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
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents Image3 As System.Windows.Forms.PictureBox
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' i and z hold the random row indexes picked in BtnOperation_Click and
    ''' NiveauFait_SelectedIndexChanged. y is never assigned in this class, so it keeps its default
    ''' of 0.
    ''' </summary>
    Dim i, y, z As Integer
    Dim item2 As ListViewItem

    ''' <summary>
    ''' Loads the six grids from their files, fills the level list, then puts the form in its
    ''' waiting state. The Boolean results of the fill calls are ignored. A file that fails to load
    ''' leaves its grid empty, and the later reads of ListView2 row 0 or ListView4 rows 0 and 1 then
    ''' throw.
    ''' </summary>
    Private Sub DevoirQuestionnaireC1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 starts with the rows already saved in this file. BtnReponse_Click appends a
        ' row to it and writes every row back to textfile1, so loaded rows are kept on each save.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' BtnReponse_Click reads row 0 of ListView4 for a correct answer and row 1 for a wrong
        ' one. Sub-item 2 of row 0 is also the starting value for Chrono. The file therefore needs
        ' at least two rows of three fields.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 and ListView6 are both filled from the same file.
        ' NiveauFait_SelectedIndexChanged clears ListView6 and refills it with the rows for one
        ' level, while ListView5 keeps the full list.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt", "|")


        ' Each string is split on "|" and only its first field becomes a level choice. "A|B" adds
        ' "A", and an empty string adds an empty entry.
        For Each ligne As String In MatiereQuestionnaireC1
            Dim tab_LigneQuestionnaire() As String = Split(ligne, "|")

            ' Because y is 0, this always reads row 0 of ListView2 and throws if that grid is
            ' empty. The rest of Load then does not run.
            item2 = ListView2.Items(y)

            NiveauFait.Items.Add(tab_LigneQuestionnaire(0))

        Next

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

        ' The date is converted to text with the current culture's format. That text becomes
        ' column 0 of each record saved by BtnReponse_Click.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text


        ' This second block overrides part of the first one. The net state is: masquer hidden,
        ' Reponse enabled, Chrono visible, and both buttons disabled until a level is chosen.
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
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

    ''' <summary>
    ''' Appends one ListView1 row per line of the file, split on "|". Rows are never cleared, so a
    ''' second call duplicates them. Any exception is caught silently and the function returns
    ''' False. It returns True otherwise, including when the file does not exist.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws here and
            ' the function returns False.
            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Details view is needed for the sub-items to show under the column headers.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        ' For "A|B|C" the row text is "A" and the sub-items are "B" and "C". An
                        ' empty line gives a row with empty text.
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView1.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If
            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView2, with textfile2 as the fallback for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"

            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView2.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView3, with textfile3 as the fallback for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"

            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView3.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView4, with textfile4 as the fallback. The rows it
    ''' loads give the observation, points and time limit used by the answer and question handlers.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"

            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView4.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView5, with textfile5 as the fallback for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"

            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView5.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView6, with textfile6 as the fallback.
    ''' NiveauFait_SelectedIndexChanged later replaces these rows with the filtered set.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim tArrayList As New ArrayList()
        Dim bRet As Boolean = False
        Dim sString As String
        Dim lvi As ListViewItem
        Dim tsr As StreamReader

        Try
            Dim sTabs() As String
            sString = ""
            If Len(sPath) = 0 Then sPath = textfile6

            sSeperator = "|"

            tsr = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sString = tsr.ReadLine

                    If sString IsNot Nothing Then
                        sTabs = sString.Split(sSeperator)
                        lvi = New ListViewItem(sTabs)
                        ListView6.Items.Add(lvi)
                    End If
                Loop While sString IsNot Nothing
                tsr.Close()
            End If

            bRet = True
        Catch ex As Exception

        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Locks the level choice and rebuilds ListView6 from the question lines that match the chosen
    ''' level. Everything inside the If runs once per matching line: the timer restart, the random
    ''' pick and the image display. The pick made for the last match is the one left on screen.
    ''' </summary>
    Private Sub NiveauFait_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        NiveauFait.Enabled = False
        BtnReponse.Enabled = False
        BtnOperation.Enabled = False
        Reponse.Enabled = True

        ' Clearing first keeps earlier levels' questions out of the random pick below.
        ListView6.Items.Clear()

        For Each ligne As String In Questionnaire1C1


            Dim tab_Ligne() As String = Split(ligne, "|")
            ' The length test guards the reads of fields 0 to 7. The match is a case-insensitive
            ' substring test on field 5, so the level "1" also matches "C1" and "10". An empty
            ' level text matches every line.
            If tab_Ligne.Length >= 8 AndAlso tab_Ligne(5).ToLower.Contains(NiveauFait.Text.ToLower) Then

                QuestionnaireC1 = New ListViewItem
                QuestionnaireC1.Text = tab_Ligne(0)
                QuestionnaireC1.SubItems.Add(tab_Ligne(1))
                QuestionnaireC1.SubItems.Add(tab_Ligne(2))
                QuestionnaireC1.SubItems.Add(tab_Ligne(3))
                QuestionnaireC1.SubItems.Add(tab_Ligne(4))
                QuestionnaireC1.SubItems.Add(tab_Ligne(5))
                QuestionnaireC1.SubItems.Add(tab_Ligne(6))
                QuestionnaireC1.SubItems.Add(tab_Ligne(7))

                ListView6.Items.Add(QuestionnaireC1)

                ' The subject and lesson boxes take the level text. These two values are saved as
                ' columns 2 and 3 of the record.
                MatiereFait.Text = NiveauFait.Text
                LessonFait.Text = NiveauFait.Text

                Timer1.Start()

                ' The countdown starts from the time limit in row 0, sub-item 2 of ListView4. This
                ' throws if ListView4 has no rows.
                Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text

                Randomize()
                z = ListView6.Items.Count
                ' Rnd returns a value from 0 up to but not including 1, so z runs from 0 to count
                ' minus 1. With 3 rows and Rnd 0.7, Int(2.1) gives row 2. The pick only covers
                ' rows added so far in this loop.
                z = Int(z * Rnd())

                QuestionnaireC1 = ListView6.Items(z)

                ' SubItems(0) is the row text, so field 0 is the question shown. Field 1 is the
                ' expected answer, and fields 2 to 4 are passed to AfficherImage.
                OperationFait.Text = QuestionnaireC1.SubItems(0).Text
                Tampon1Ok.Text = QuestionnaireC1.SubItems(1).Text
                AfficherImage(Image1, QuestionnaireC1.SubItems(2).Text)
                AfficherImage(Image2, QuestionnaireC1.SubItems(3).Text)
                AfficherImage(Image3, QuestionnaireC1.SubItems(4).Text)


            End If

        Next
    End Sub
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Compares the typed answer with Tampon1Ok, records the attempt as a new ListView1 row, resets
    ''' the inputs and rewrites the whole file. The test is exact, case-sensitive string equality.
    ''' The two If blocks cover = and &lt;&gt;, so exactly one of them runs.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is copied first, so ReponseEnonce and the encrypted column both get
        ' it.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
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
            ' A correct answer takes its observation and points from ListView4 row 0.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Option Strict Off converts both strings to Double before subtracting. A limit of
            ' "60" with Chrono at "45" gives 15, the seconds used. Text that is not numeric throws
            ' InvalidCastException.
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
            ' A wrong answer takes its observation and points from ListView4 row 1. Elapsed time
            ' is still measured from the row 0 limit.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        ' Both branches build the same 15-column row, so the row count does not change what is
        ' saved.
        If ListView1.Items.Count = 0 Then
            ' Items.Add returns the new item, which holds the date as column 0. The sub-items
            ' added below fill columns 1 to 14 in the order the save loop reads them.
            Dim Devoir As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            Devoir.SubItems.Add(NomUtilisateur.Text)
            Devoir.SubItems.Add(MatiereFait.Text)
            Devoir.SubItems.Add(LessonFait.Text)
            Devoir.SubItems.Add(NiveauFait.Text)
            Devoir.SubItems.Add(OperationFait.Text)

            Dim textByte() As Byte
            Dim textByte1() As Byte
            ' The typed answer is encrypted with DES. Key and IV are the same 8 bytes, the UTF-8
            ' bytes of an 8-character ASCII string, which matches the 8-byte key DES requires.
            ' Reading a value back needs that key, that IV, and the provider's default CBC mode
            ' with PKCS7 padding.
            textByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            textByte1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim Cle As Byte() = textByte1 'clef de 8 caractéres maximums\\\\\\\\\\\\\\\'
            Dim Vecteur As Byte() = textByte1
            cryptProvider.Key = Cle
            cryptProvider.IV = Vecteur

            'Chiffrement
            Dim cryptTransform As System.Security.Cryptography.ICryptoTransform = cryptProvider.CreateEncryptor
            ' Padding rounds the output up to a multiple of 8 bytes. A 5-byte answer becomes 8
            ' bytes and 12 Base64 characters, and an empty answer also becomes 8 bytes.
            Dim cryptage() As Byte = cryptTransform.TransformFinalBlock(textByte, 0, textByte.Length)
            ' Base64 output never contains "|", so the encrypted value cannot break the field
            ' layout of the saved line.
            reponseCoder = Convert.ToBase64String(cryptage)

            Devoir.SubItems.Add(reponseCoder)


            Dim textByte2() As Byte
            Dim textByte3() As Byte
            Dim cryptProvider1 As System.Security.Cryptography.DESCryptoServiceProvider
            ' The expected answer goes through the same encryption with the same key and IV,
            ' giving column 7.
            textByte2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            textByte3 = System.Text.Encoding.UTF8.GetBytes("abcde123")

            cryptProvider1 = New System.Security.Cryptography.DESCryptoServiceProvider
            Dim Cle1 As Byte() = textByte3 'clef de 8 caractéres maximums\\\\\\\\\\\\\\\'
            Dim Vecteur1 As Byte() = textByte3
            cryptProvider1.Key = Cle1
            cryptProvider1.IV = Vecteur1

            'Chiffrement
            Dim cryptTransform1 As System.Security.Cryptography.ICryptoTransform = cryptProvider1.CreateEncryptor
            Dim cryptage2() As Byte = cryptTransform1.TransformFinalBlock(textByte2, 0, textByte2.Length)
            reponseOkCoder = Convert.ToBase64String(cryptage2)

            Devoir.SubItems.Add(reponseOkCoder)


            ' Columns 8 to 14 are the typed answer, expected answer, observation, elapsed time,
            ' points, Reste and ResteOk.
            Devoir.SubItems.Add(EnonceFait.Text)
            Devoir.SubItems.Add(ReponseEnonce.Text)
            Devoir.SubItems.Add(Observation.Text)
            Devoir.SubItems.Add(Temps.Text)
            Devoir.SubItems.Add(Point.Text)
            Devoir.SubItems.Add(Reste.Text)
            Devoir.SubItems.Add(ResteOk.Text)
            Devoir = Nothing


        Else


            ' This branch repeats the first one step for step: date, user, subject, lesson, level,
            ' question, the two encrypted answers, then the same seven plain columns.
            Dim Devoir As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            Devoir.SubItems.Add(NomUtilisateur.Text)
            Devoir.SubItems.Add(MatiereFait.Text)
            Devoir.SubItems.Add(LessonFait.Text)
            Devoir.SubItems.Add(NiveauFait.Text)
            Devoir.SubItems.Add(OperationFait.Text)


            Dim textByte() As Byte
            Dim textByte1() As Byte
            textByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            textByte1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim Cle As Byte() = textByte1 'clef de 8 caractéres maximums\\\\\\\\\\\\\\\'
            Dim Vecteur As Byte() = textByte1
            cryptProvider.Key = Cle
            cryptProvider.IV = Vecteur

            'Chiffrement
            Dim cryptTransform As System.Security.Cryptography.ICryptoTransform = cryptProvider.CreateEncryptor
            Dim cryptage() As Byte = cryptTransform.TransformFinalBlock(textByte, 0, textByte.Length)
            reponseCoder = Convert.ToBase64String(cryptage)

            Devoir.SubItems.Add(reponseCoder)


            Dim textByte2() As Byte
            Dim textByte3() As Byte


            Dim cryptProvider1 As System.Security.Cryptography.DESCryptoServiceProvider
            textByte2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            textByte3 = System.Text.Encoding.UTF8.GetBytes("abcde123")

            cryptProvider1 = New System.Security.Cryptography.DESCryptoServiceProvider
            Dim Cle1 As Byte() = textByte3 'clef de 8 caractéres maximums\\\\\\\\\\\\\\\'
            Dim Vecteur1 As Byte() = textByte3
            cryptProvider1.Key = Cle1
            cryptProvider1.IV = Vecteur1

            'Chiffrement
            Dim cryptTransform1 As System.Security.Cryptography.ICryptoTransform = cryptProvider1.CreateEncryptor
            Dim cryptage2() As Byte = cryptTransform1.TransformFinalBlock(textByte2, 0, textByte2.Length)
            reponseOkCoder = Convert.ToBase64String(cryptage2)


            Devoir.SubItems.Add(reponseOkCoder)

            Devoir.SubItems.Add(EnonceFait.Text)
            Devoir.SubItems.Add(ReponseEnonce.Text)
            Devoir.SubItems.Add(Observation.Text)
            Devoir.SubItems.Add(Temps.Text)
            Devoir.SubItems.Add(Point.Text)
            Devoir.SubItems.Add(Reste.Text)
            Devoir.SubItems.Add(ResteOk.Text)
            Devoir = Nothing

        End If

        ' The date is refreshed here so the next record gets a new timestamp. The inputs are then
        ' cleared for the next question.
        DateDuJour.Text = DateTime.Now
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

        ' This StreamWriter constructor overwrites the file rather than appending. That is why
        ' every ListView1 row, loaded or new, is written out again.
        Dim monFichier As New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items

            ' Each row becomes one line of 15 "|"-separated fields, the same format Fill_TreeView
            ' splits on. A row loaded from a line with fewer than 15 fields makes SubItems throw
            ' here, and the writer is then left unclosed.
            monFichier.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)

        Next

        monFichier.Close()

        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a new question from the current level's rows. It restarts the countdown, draws two
    ''' numbers and a random ListView6 row, then resets the feedback and input state. A level must
    ''' have been chosen first, because an empty ListView6 makes Items(0) throw.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()

        Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text

        Randomize()
        ' value runs from 0 to 19 and Nombre2 from 1 to 100, so Nombre1 is always a whole multiple
        ' of Nombre2. With Rnd giving 0.5 and then 0.42, value is 10, Nombre2 is 43 and Nombre1 is
        ' 430.
        Dim value As Integer = Int(20 * Rnd())
        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = Nombre2.Text * value

        i = ListView6.Items.Count
        ' Same scaling as in NiveauFait_SelectedIndexChanged: the index runs from 0 to count minus
        ' 1 over the filtered rows.
        i = Int(i * Rnd())

        QuestionnaireC1 = ListView6.Items(i)

        OperationFait.Text = QuestionnaireC1.SubItems(0).Text
        ' The expected answer is held in Tampon1Ok until BtnReponse_Click compares the typed text
        ' against it.
        Tampon1Ok.Text = QuestionnaireC1.SubItems(1).Text
        AfficherImage(Image1, QuestionnaireC1.SubItems(2).Text)
        AfficherImage(Image2, QuestionnaireC1.SubItems(3).Text)
        AfficherImage(Image3, QuestionnaireC1.SubItems(4).Text)

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, and its text is cleared, so column 13 of the next
        ' record is saved empty unless something else shows it.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""


    End Sub

End Class
