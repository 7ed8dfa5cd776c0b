Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirVerbe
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
    ''' <summary>
    ''' Holds the result history: the rows loaded at startup from the first file, plus one 15-column
    ''' row appended for each answered or timed-out question. Its whole content is rewritten to
    ''' textfile1 after each append.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from Matiere.txt; Load reads row 1, column 0 as the subject label, so the file needs
    ''' at least two lines.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Filled from Lecon.txt; Load reads row 5, column 1 as the lesson label, so the file needs at
    ''' least six lines with two fields each.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Filled from OptionResultat.txt. Row 0 gives the success observation, the points and, in
    ''' column 2, the countdown start. Row 1 gives the failure observation and points, so the file
    ''' needs at least two lines.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question bank from QuestionVerbe.txt. Each row needs at least four fields: columns 0 to 2
    ''' are joined into the displayed question and column 3 is the expected answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Index of the current question in ListView5; it is 0 until the first draw, then Int(Count *
    ''' Rnd), which lies in 0..Count-1.
    ''' </summary>
    Dim i As Integer
    Dim d As Integer
    ''' <summary>
    ''' Base64 of the DES-encrypted typed answer from the latest saved row; reponseOkCoder holds the
    ''' same for the expected answer.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Loads the five pipe-separated files, sets the labels from fixed rows, draws the first
    ''' question and starts the countdown. Only a False from the question-bank load stops it, by
    ''' closing the form.
    ''' </summary>
    Private Sub C1DevoirVerbe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The return values of the first four loads are ignored. A file that fails to load just
        ' leaves its list short, and the fixed row indexes further down then throw.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Fill_TreeView5 shows read errors in a message box and returns False, so the form closes
        ' before any code indexes the empty question list.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|") Then
            Me.Close()
            Return
        End If

        NiveauFait.Items.Add("Les verbes")

        ' The combo holds exactly one entry, so index 0 is that entry.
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

        ' These indexes are preconditions on the file contents: Matiere.txt must have a second row
        ' and Lecon.txt a sixth row, or the access throws.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text

        LessonFait.Text = ListView3.Items(5).SubItems(1).Text

        ' i is still 0 here, so this takes the first question. The random draw below replaces it,
        ' but ListView5 must still have at least one row.
        QuestionVerbe = ListView5.Items(i)
        ' The Tick handler cannot run until Load returns on the UI thread, so setting Chrono on
        ' the next line is early enough.
        Timer1.Start()

        ' The countdown start comes from OptionResultat row 0, column 2. Timer1_Tick decrements it
        ' and the answer handlers subtract what remains to get the elapsed count.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        Dim n2 As Integer
        Randomize()
        ' Rnd is in [0,1), so n2 is 0..19 and Nombre2 is 1..100; Nombre1 is their product through
        ' implicit string-to-number conversion. For example, Rnd 0.5 then 0.42 gives n2 10,
        ' Nombre2 43 and Nombre1 430.
        n2 = Int(20 * Rnd() + 0)
        Nombre2.Text = Int(100 * Rnd() + 0) + 1
        Nombre1.Text = Nombre2.Text * n2

        '∞∞∞∞∞∞∞
        'operation

        i = ListView5.Items.Count
        ' Int(Count * Rnd) lies in 0..Count-1; for example, 40 questions and Rnd 0.99 give index
        ' 39.
        i = Int(i * Rnd() + 0)
        QuestionVerbe = ListView5.Items(i)
        ' The question shown is columns 0, 1 and 2 joined with no separator, so any spacing must
        ' already be inside the file's fields.
        OperationFait.Text = QuestionVerbe.SubItems(0).Text & (QuestionVerbe.SubItems(1).Text) & (QuestionVerbe.SubItems(2).Text)
        ' The expected answer is kept in Tampon1Ok and copied into ReponseOk only when the round
        ' ends.
        Tampon1Ok.Text = QuestionVerbe.SubItems(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True
        ' Both buttons stay disabled here; typing in Reponse enables BtnReponse through
        ' Reponse_TextChanged.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        ' Chrono becomes visible only once a question is on screen.
        Chrono.Visible = True

        NiveauFait.Enabled = False
        Reste.Visible = False

        ReponseOk.Text = ""
        Reponse.Text = ""


    End Sub

    ''' <summary>
    ''' Reads a text file line by line and adds one ListViewItem per line to ListView1, splitting on
    ''' the pipe so the first field is the item text and the rest are subitems. Returns True when
    ''' reading completes and False if an exception was caught and swallowed.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
             Optional ByVal sSeperator As String = "|") As Boolean


        Dim MaListeItem() As String
        Dim MonArrayList As New ArrayList
        Dim RetourFunction As Boolean
        Dim newLine As ListViewItem
        Dim myStreamReader As System.IO.StreamReader
        Dim sLine As String

        Try
            RetourFunction = False


            sLine = ""

            ' An empty path falls back to textfile1. The optional default is never used from Load,
            ' which always passes a full path.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten, so every call splits on the pipe whatever the
            ' caller passes.
            sSeperator = "|"

            ' The existence check comes before opening, so a missing file adds no rows and the
            ' function still returns True.
            If File.Exists(sPath) Then
                myStreamReader = New StreamReader(sPath)
                ' Set some options for the ListView
                ListView1.View = View.Details
                ' Show grid lines
                ListView1.GridLines = True
                ' Select entire row not just text
                ListView1.FullRowSelect = True

                Do
                    ' Get text from file
                    sLine = myStreamReader.ReadLine

                    If sLine IsNot Nothing Then
                        ' For example, "a|b|c" gives an item with text a and subitems b and c; an
                        ' empty line gives a single item with empty text.
                        MaListeItem = sLine.Split(CChar(sSeperator))
                        newLine = New ListViewItem(MaListeItem)
                        ListView1.Items.Add(newLine)
                    End If
                Loop Until sLine Is Nothing

            End If

            RetourFunction = True
        Catch ex As Exception
        Finally
            ' Closing in Finally releases the file even when splitting or adding throws. The
            ' reader is Nothing when the file was missing, hence the test.
            If myStreamReader IsNot Nothing Then myStreamReader.Close()
        End Try

        Return RetourFunction

    End Function



    ''' <summary>
    ''' Same line-splitting load, into ListView2, with textfile2 as the empty-path fallback. Here
    ''' the reader is created before the existence test, so a missing file throws, is caught
    ''' silently, and the function returns False with no rows added.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean


        Dim MaListeItem() As String
        Dim MonArrayList As New ArrayList
        Dim RetourFunction As Boolean
        Dim newLine As ListViewItem
        Dim myStreamReader As System.IO.StreamReader
        Dim sLine As String

        Try
            RetourFunction = False


            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"
            myStreamReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Set some options for the ListView
                ListView2.View = View.Details
                ' Show grid lines
                ListView2.GridLines = True
                ' Select entire row not just text
                ListView2.FullRowSelect = True

                Do
                    ' Get text from file
                    sLine = myStreamReader.ReadLine

                    If sLine IsNot Nothing Then
                        MaListeItem = sLine.Split(CChar(sSeperator))
                        newLine = New ListViewItem(MaListeItem)
                        ListView2.Items.Add(newLine)
                    End If
                Loop Until sLine Is Nothing

                myStreamReader.Close()

            End If

            RetourFunction = True
        Catch ex As Exception

        End Try

        Return RetourFunction

    End Function

    ''' <summary>
    ''' Same load into ListView3, with textfile3 as the fallback. A file that cannot be opened
    ''' returns False silently and leaves the list empty.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean


        Dim MaListeItem() As String
        Dim MonArrayList As New ArrayList
        Dim RetourFunction As Boolean
        Dim newLine As ListViewItem
        Dim myStreamReader As System.IO.StreamReader
        Dim sLine As String

        Try
            RetourFunction = False


            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"
            myStreamReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Set some options for the ListView
                ListView3.View = View.Details
                ' Show grid lines
                ListView3.GridLines = True
                ' Select entire row not just text
                ListView3.FullRowSelect = True

                Do
                    ' Get text from file
                    sLine = myStreamReader.ReadLine

                    If sLine IsNot Nothing Then
                        MaListeItem = sLine.Split(CChar(sSeperator))
                        newLine = New ListViewItem(MaListeItem)
                        ListView3.Items.Add(newLine)
                    End If
                Loop Until sLine Is Nothing

                myStreamReader.Close()

            End If

            RetourFunction = True
        Catch ex As Exception

        End Try

        Return RetourFunction

    End Function

    ''' <summary>
    ''' Same load into ListView4, with textfile4 as the fallback. Load and the answer handlers rely
    ''' on at least two rows being present afterwards.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean


        Dim MaListeItem() As String
        Dim MonArrayList As New ArrayList
        Dim RetourFunction As Boolean
        Dim newLine As ListViewItem
        Dim myStreamReader As System.IO.StreamReader
        Dim sLine As String

        Try
            RetourFunction = False


            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"
            myStreamReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Set some options for the ListView
                ListView4.View = View.Details
                ' Show grid lines
                ListView4.GridLines = True
                ' Select entire row not just text
                ListView4.FullRowSelect = True

                Do
                    ' Get text from file
                    sLine = myStreamReader.ReadLine

                    If sLine IsNot Nothing Then
                        MaListeItem = sLine.Split(CChar(sSeperator))
                        newLine = New ListViewItem(MaListeItem)
                        ListView4.Items.Add(newLine)
                    End If
                Loop Until sLine Is Nothing

                myStreamReader.Close()

            End If

            RetourFunction = True
        Catch ex As Exception

        End Try

        Return RetourFunction

    End Function

    ''' <summary>
    ''' Same load into ListView5, with textfile5 as the fallback. Unlike the other four, it shows
    ''' the exception message before returning False, and Load uses that to close the form.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean


        Dim MaListeItem() As String
        Dim MonArrayList As New ArrayList
        Dim RetourFunction As Boolean
        Dim newLine As ListViewItem
        Dim myStreamReader As System.IO.StreamReader
        Dim sLine As String

        Try
            RetourFunction = False


            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"
            myStreamReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ' Set some options for the ListView
                ListView5.View = View.Details
                ' Show grid lines
                ListView5.GridLines = True
                ' Select entire row not just text
                ListView5.FullRowSelect = True

                Do
                    ' Get text from file
                    sLine = myStreamReader.ReadLine

                    If sLine IsNot Nothing Then
                        MaListeItem = sLine.Split(CChar(sSeperator))
                        newLine = New ListViewItem(MaListeItem)
                        ListView5.Items.Add(newLine)
                    End If
                Loop Until sLine Is Nothing

                myStreamReader.Close()

            End If

            RetourFunction = True
        Catch ex As Exception
            ' A missing file also ends up here, because the reader is created before File.Exists
            ' is checked.
            MsgBox(ex.Message)
        End Try

        Return RetourFunction

    End Function

    ''' <summary>
    ''' Grades the typed answer against the hidden expected answer and shows the outcome. It then
    ''' appends a 15-column record to ListView1, rewrites textfile1 with every row and clears the
    ''' inputs; BtnOperation then draws the next question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' ReponseOk, EnonceFait and ReponseEnonce are filled before the comparison so that the
        ' record built below includes them.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' This is an exact string comparison, so extra spaces or other characters count as wrong.
        ' The two If blocks test opposite conditions, so exactly one of them runs.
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
            ' Row 0 of ListView4 supplies the success observation and points.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' The elapsed count is the start value minus what remains, computed with late-bound
            ' string arithmetic; for example, start 60 and Chrono 45 give 15.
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
            Reponse.Enabled = False
            ' Row 1 of ListView4 supplies the failure observation and points.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


        End If

        ' Both branches append the same 15-column row. The column order must match the writer
        ' below, which reads subitems 1 to 14 after the item text.
        If ListView1.Items.Count = 0 Then
            Dim nouveau_enregistrement As ListViewItem
            nouveau_enregistrement = ListView1.Items.Add(DateDuJour.Text)
            nouveau_enregistrement.SubItems.Add(NomUtilisateur.Text)
            nouveau_enregistrement.SubItems.Add(MatiereFait.Text)
            nouveau_enregistrement.SubItems.Add(LessonFait.Text)
            nouveau_enregistrement.SubItems.Add(NiveauFait.Text)
            nouveau_enregistrement.SubItems.Add(OperationFait.Text)

            Dim ResponseKey() As Byte
            Dim Coder5 As DESCryptoServiceProvider
            Dim Coder6 As ICryptoTransform
            ' The typed answer is UTF-8 encoded and DES-encrypted. DES needs an 8-byte key; the
            ' literal gives 8 UTF-8 bytes, which are reused as the IV.
            Dim StringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            ResponseKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
            Coder5 = New DESCryptoServiceProvider()
            Coder5.Key = ResponseKey
            Coder5.IV = ResponseKey
            Coder6 = Coder5.CreateEncryptor()
            ' With the default CBC mode and PKCS7 padding, the output is rounded up to the next
            ' 8-byte block. For example, a 5-byte answer gives 8 bytes and 12 Base64 characters,
            ' while an 8-byte answer gives 16 bytes and 24 characters.
            Dim EncryptedString() As Byte = Coder6.TransformFinalBlock(StringToEncode, 0, StringToEncode.Length)
            reponseCoder = Convert.ToBase64String(EncryptedString)
            nouveau_enregistrement.SubItems.Add(reponseCoder)
            Dim ReponseOkKey() As Byte
            Dim Coderok5 As DESCryptoServiceProvider
            Dim Coderok6 As ICryptoTransform
            ' The expected answer goes through the same encryption with the same key and IV, so
            ' equal texts produce equal Base64 values in columns 6 and 7.
            Dim ReponseOkStringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            ReponseOkKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
            Coderok5 = New DESCryptoServiceProvider()
            Coderok5.Key = ReponseOkKey
            Coderok5.IV = ReponseOkKey
            Coderok6 = Coderok5.CreateEncryptor()
            Dim ReponseOkEncryptedString() As Byte = Coderok6.TransformFinalBlock(ReponseOkStringToEncode, 0, ReponseOkStringToEncode.Length)
            reponseOkCoder = Convert.ToBase64String(ReponseOkEncryptedString)
            nouveau_enregistrement.SubItems.Add(reponseOkCoder)
            nouveau_enregistrement.SubItems.Add(EnonceFait.Text)
            nouveau_enregistrement.SubItems.Add(ReponseEnonce.Text)
            nouveau_enregistrement.SubItems.Add(Observation.Text)
            nouveau_enregistrement.SubItems.Add(Temps.Text)
            nouveau_enregistrement.SubItems.Add(Point.Text)
            nouveau_enregistrement.SubItems.Add(Reste.Text)
            nouveau_enregistrement.SubItems.Add(ResteOk.Text)
            ' Only the local reference is dropped; the item itself stays in ListView1.
            nouveau_enregistrement = Nothing
        Else
            ' Taken when the history already has rows; it builds exactly the same row as the
            ' branch above.
            Dim nouveau_enregistrement As ListViewItem
            nouveau_enregistrement = ListView1.Items.Add(DateDuJour.Text)

            nouveau_enregistrement.SubItems.Add(NomUtilisateur.Text)
            nouveau_enregistrement.SubItems.Add(MatiereFait.Text)
            nouveau_enregistrement.SubItems.Add(LessonFait.Text)
            nouveau_enregistrement.SubItems.Add(NiveauFait.Text)
            nouveau_enregistrement.SubItems.Add(OperationFait.Text)

            Dim ResponseKey() As Byte
            Dim Coder5 As DESCryptoServiceProvider
            Dim Coder6 As ICryptoTransform
            Dim StringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
            ResponseKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
            Coder5 = New DESCryptoServiceProvider()
            Coder5.Key = ResponseKey
            Coder5.IV = ResponseKey
            Coder6 = Coder5.CreateEncryptor()
            Dim EncryptedString() As Byte = Coder6.TransformFinalBlock(StringToEncode, 0, StringToEncode.Length)
            reponseCoder = Convert.ToBase64String(EncryptedString)
            nouveau_enregistrement.SubItems.Add(reponseCoder)
            Dim ReponseOkKey() As Byte
            Dim Coderok5 As DESCryptoServiceProvider
            Dim Coderok6 As ICryptoTransform
            Dim ReponseOkStringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
            ReponseOkKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
            Coderok5 = New DESCryptoServiceProvider()
            Coderok5.Key = ReponseOkKey
            Coderok5.IV = ReponseOkKey
            Coderok6 = Coderok5.CreateEncryptor()
            Dim ReponseOkEncryptedString() As Byte = Coderok6.TransformFinalBlock(ReponseOkStringToEncode, 0, ReponseOkStringToEncode.Length)
            reponseOkCoder = Convert.ToBase64String(ReponseOkEncryptedString)
            nouveau_enregistrement.SubItems.Add(reponseOkCoder)
            nouveau_enregistrement.SubItems.Add(EnonceFait.Text)
            nouveau_enregistrement.SubItems.Add(ReponseEnonce.Text)
            nouveau_enregistrement.SubItems.Add(Observation.Text)

            nouveau_enregistrement.SubItems.Add(Temps.Text)
            nouveau_enregistrement.SubItems.Add(Point.Text)
            nouveau_enregistrement.SubItems.Add(Reste.Text)
            nouveau_enregistrement.SubItems.Add(ResteOk.Text)
            nouveau_enregistrement = Nothing
        End If

        ' Assigning Date.Now to Text converts it to the local date-time text format, which becomes
        ' the first column of the next record.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse can raise TextChanged and re-enable BtnReponse, which is why the button
        ' is disabled only at the end of this handler.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' The StreamWriter replaces the file's contents and writes every row in ListView1, so
        ' after each save the file mirrors the list.
        Dim SW As StreamWriter
        SW = New StreamWriter(textfile1)


        For Each lvi As ListViewItem In ListView1.Items
            ' Each row must have 15 fields. A shorter row loaded from the history file at startup
            ' makes Item(n) throw here.
            SW.WriteLine(lvi.Text & "|" & lvi.SubItems.Item(1).Text & "|" & lvi.SubItems.Item(2).Text & "|" & lvi.SubItems.Item(3).Text & "|" & lvi.SubItems.Item(4).Text & "|" & lvi.SubItems.Item(5).Text & "|" & lvi.SubItems.Item(6).Text & "|" & lvi.SubItems.Item(7).Text & "|" & lvi.SubItems.Item(8).Text & "|" & lvi.SubItems.Item(9).Text & "|" & lvi.SubItems.Item(10).Text & "|" & lvi.SubItems.Item(11).Text & "|" & lvi.SubItems.Item(12).Text & "|" & lvi.SubItems.Item(13).Text & "|" & lvi.SubItems.Item(14).Text)
        Next

        SW.Close()
        ' BtnOperation was enabled in whichever grading branch ran, so the only way forward is the
        ' next question.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws the next question. It restarts the countdown from ListView4 row 0, rerolls the two
    ''' numbers, picks a random row of ListView5 and resets the controls to the answering state.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        Timer1.Start()

        ' Chrono is reset before ticks resume, because Timer1, started on the previous line, only
        ' ticks after this handler returns.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text


        Dim n2 As Integer
        Randomize()
        ' Uses the same ranges as Load: n2 is 0..19 and Nombre2 is 1..100.
        n2 = Int(20 * Rnd() + 0)
        Nombre2.Text = Int(100 * Rnd() + 0) + 1
        Nombre1.Text = Nombre2.Text * n2

        '∞∞∞∞∞∞∞
        'operation

        i = ListView5.Items.Count
        ' This is the same independent draw as in Load, so the same question can come up twice in
        ' a row.
        i = Int(i * Rnd() + 0)
        QuestionVerbe = ListView5.Items(i)
        OperationFait.Text = QuestionVerbe.SubItems(0).Text & (QuestionVerbe.SubItems(1).Text) & (QuestionVerbe.SubItems(2).Text)
        Tampon1Ok.Text = QuestionVerbe.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden, so its text, cleared below, is normally empty when
        ' the record is saved.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ReponseOk.Text = ""
        ' Reponse is usually already empty after the save, so this normally raises no TextChanged,
        ' and BtnReponse stays disabled until the user types.
        Reponse.Text = ""
        Reste.Text = ""


    End Sub

    ''' <summary>
    ''' Counts down one step per tick. At zero it records a failed attempt the same way BtnReponse
    ''' does for a wrong answer, using ListView4 row 1, and writes the history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Late-bound: Chrono.Text is converted to a number, decremented and stored back as text,
        ' so it must always hold a number.
        Chrono.Text -= 1

        ' The timer is stopped first at zero so that no further tick runs the recording a second
        ' time.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True

            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the elapsed count equals the full start value; for example, 60
            ' - 0 gives 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Uses the same 15-column row layout and the same encryption as BtnReponse_Click, in
            ' both branches.
            If ListView1.Items.Count = 0 Then
                Dim nouveau_enregistrement As ListViewItem
                nouveau_enregistrement = ListView1.Items.Add(DateDuJour.Text)
                nouveau_enregistrement.SubItems.Add(NomUtilisateur.Text)
                nouveau_enregistrement.SubItems.Add(MatiereFait.Text)
                nouveau_enregistrement.SubItems.Add(LessonFait.Text)
                nouveau_enregistrement.SubItems.Add(NiveauFait.Text)
                nouveau_enregistrement.SubItems.Add(OperationFait.Text)

                Dim ResponseKey() As Byte
                Dim Coder5 As DESCryptoServiceProvider
                Dim Coder6 As ICryptoTransform
                Dim StringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                ResponseKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
                Coder5 = New DESCryptoServiceProvider()
                Coder5.Key = ResponseKey
                Coder5.IV = ResponseKey
                Coder6 = Coder5.CreateEncryptor()
                Dim EncryptedString() As Byte = Coder6.TransformFinalBlock(StringToEncode, 0, StringToEncode.Length)
                reponseCoder = Convert.ToBase64String(EncryptedString)
                nouveau_enregistrement.SubItems.Add(reponseCoder)
                Dim ReponseOkKey() As Byte
                Dim Coderok5 As DESCryptoServiceProvider
                Dim Coderok6 As ICryptoTransform
                Dim ReponseOkStringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                ReponseOkKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
                Coderok5 = New DESCryptoServiceProvider()
                Coderok5.Key = ReponseOkKey
                Coderok5.IV = ReponseOkKey
                Coderok6 = Coderok5.CreateEncryptor()
                Dim ReponseOkEncryptedString() As Byte = Coderok6.TransformFinalBlock(ReponseOkStringToEncode, 0, ReponseOkStringToEncode.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkEncryptedString)
                nouveau_enregistrement.SubItems.Add(reponseOkCoder)
                nouveau_enregistrement.SubItems.Add(EnonceFait.Text)
                nouveau_enregistrement.SubItems.Add(ReponseEnonce.Text)
                nouveau_enregistrement.SubItems.Add(Observation.Text)
                nouveau_enregistrement.SubItems.Add(Temps.Text)
                nouveau_enregistrement.SubItems.Add(Point.Text)
                nouveau_enregistrement.SubItems.Add(Reste.Text)
                nouveau_enregistrement.SubItems.Add(ResteOk.Text)
                nouveau_enregistrement = Nothing
            Else
                Dim nouveau_enregistrement As ListViewItem
                nouveau_enregistrement = ListView1.Items.Add(DateDuJour.Text)
                nouveau_enregistrement.SubItems.Add(NomUtilisateur.Text)
                nouveau_enregistrement.SubItems.Add(MatiereFait.Text)
                nouveau_enregistrement.SubItems.Add(LessonFait.Text)
                nouveau_enregistrement.SubItems.Add(NiveauFait.Text)
                nouveau_enregistrement.SubItems.Add(OperationFait.Text)

                Dim ResponseKey() As Byte
                Dim Coder5 As DESCryptoServiceProvider
                Dim Coder6 As ICryptoTransform
                Dim StringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                ResponseKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
                Coder5 = New DESCryptoServiceProvider()
                Coder5.Key = ResponseKey
                Coder5.IV = ResponseKey
                Coder6 = Coder5.CreateEncryptor()
                Dim EncryptedString() As Byte = Coder6.TransformFinalBlock(StringToEncode, 0, StringToEncode.Length)
                reponseCoder = Convert.ToBase64String(EncryptedString)
                nouveau_enregistrement.SubItems.Add(reponseCoder)
                Dim ReponseOkKey() As Byte
                Dim Coderok5 As DESCryptoServiceProvider
                Dim Coderok6 As ICryptoTransform
                Dim ReponseOkStringToEncode() As Byte = System.Text.ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                ReponseOkKey = System.Text.ASCIIEncoding.UTF8.GetBytes("abcde123")
                Coderok5 = New DESCryptoServiceProvider()
                Coderok5.Key = ReponseOkKey
                Coderok5.IV = ReponseOkKey
                Coderok6 = Coderok5.CreateEncryptor()
                Dim ReponseOkEncryptedString() As Byte = Coderok6.TransformFinalBlock(ReponseOkStringToEncode, 0, ReponseOkStringToEncode.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkEncryptedString)
                nouveau_enregistrement.SubItems.Add(reponseOkCoder)
                nouveau_enregistrement.SubItems.Add(EnonceFait.Text)
                nouveau_enregistrement.SubItems.Add(ReponseEnonce.Text)
                nouveau_enregistrement.SubItems.Add(Observation.Text)

                nouveau_enregistrement.SubItems.Add(Temps.Text)
                nouveau_enregistrement.SubItems.Add(Point.Text)
                nouveau_enregistrement.SubItems.Add(Reste.Text)
                nouveau_enregistrement.SubItems.Add(ResteOk.Text)
                nouveau_enregistrement = Nothing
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

            Dim SW As StreamWriter
            ' Rewrites the whole history file from ListView1, just as after a graded answer.
            SW = New StreamWriter(textfile1)


            For Each lvi As ListViewItem In ListView1.Items
                SW.WriteLine(lvi.Text & "|" & lvi.SubItems.Item(1).Text & "|" & lvi.SubItems.Item(2).Text & "|" & lvi.SubItems.Item(3).Text & "|" & lvi.SubItems.Item(4).Text & "|" & lvi.SubItems.Item(5).Text & "|" & lvi.SubItems.Item(6).Text & "|" & lvi.SubItems.Item(7).Text & "|" & lvi.SubItems.Item(8).Text & "|" & lvi.SubItems.Item(9).Text & "|" & lvi.SubItems.Item(10).Text & "|" & lvi.SubItems.Item(11).Text & "|" & lvi.SubItems.Item(12).Text & "|" & lvi.SubItems.Item(13).Text & "|" & lvi.SubItems.Item(14).Text)
            Next

            SW.Close()
            BtnReponse.Enabled = False
            ' No grading branch ran on this path, so BtnOperation is enabled here to let the user
            ' move on.
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, including clearing it from code, enables the answer button. That is
    ''' why the save paths disable BtnReponse only after clearing the text.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
