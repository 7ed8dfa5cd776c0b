Imports AxWMPLib
Imports AxAcroPDFLib
Imports System.IO


Partial Public Class C1DevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' i keeps the row index of the current question in ListView5. It is 0 when the form loads, so
    ''' the first lookup in the Load handler takes row 0 before a random row replaces it.
    ''' </summary>
    Dim i, d As Integer

    ''' <summary>
    ''' Set to the second row of ListView4 when the time runs out.
    ''' </summary>
    Private item4 As ListViewItem
    ''' <summary>
    ''' Holds the Base64 text of the DES-encrypted pupil answer, stored as cell 6 of each result
    ''' row.
    ''' </summary>
    Private reponseCoder As String
    ''' <summary>
    ''' Holds the Base64 text of the DES-encrypted expected answer, stored as cell 7 of each result
    ''' row.
    ''' </summary>
    Private reponseOkCoder As String

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses of the handlers below can
    ''' attach to their events.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds a single level, 1, added in the Load handler. Its text is written as cell 4 of each
    ''' record.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 drives the countdown in Chrono. BtnReponse_Click and Timer1_Tick both stop it.
    ''' </summary>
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
    ''' ListView1 holds every result row. It is loaded from the history file and written back in
    ''' full after each answer or timeout.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ListView4 holds the result options. Row 0 is used for a right answer and row 1 for a wrong
    ''' or late one, and row 0, column 2 is the countdown start.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ResteOk and Reste fill cells 14 and 13 of each record. This form's code only ever hides
    ''' Reste.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 is the question bank: column 0 holds the question text and column 1 the expected
    ''' answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Loads the five data files, reads the subject and lesson, and then opens the first question
    ''' directly with the same steps as BtnOperation_Click, so no click is needed for the first
    ''' question.
    ''' </summary>
    Private Sub MFAddition_Load(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles MyBase.Load

        'ici je choisis mon document sua charger  il faut donc changer le nom pour chaque page  (textfile1 = .txt)
        Me.Text = My.Application.Info.AssemblyName
        ' ListView1 gets the earlier result rows first, so the rewrite after an answer keeps them.
        ' This loader's Catch shows nothing, so a missing history file just leaves the list empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Subjects, lessons, result options and questions must all be loaded before the lines
        ' below index into ListView2 to ListView5.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionCultureGenerale.txt", "|")

        ' The list gets one level, 1, which is shown as the selected text.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = CStr(NiveauFait.Items(0))

        ' Everything starts hidden or locked. The steps further down then open the question, so
        ' this state lasts only until the end of the handler.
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

        ' DateDuJour and NomUtilisateur become cells 0 and 1 of the next record.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is cell 0 of row 5 of ListView2, so the subject file needs at least six
        ' lines.
        MatiereFait.Text = ListView2.Items.Item(5).SubItems(0).Text
        ' The lesson is cell 4 of row 0 of ListView3, so that line needs at least five |-separated
        ' fields.
        LessonFait.Text = ListView3.Items.Item(0).SubItems(4).Text

        ' With i still 0, this takes the first question, which requires ListView5 to have at least
        ' one row.
        C1QuestionCultureGenerale = ListView5.Items.Item(i)

        Timer1.Start()
        ' The countdown starts from cell 2 of the first result-option row.
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        Dim rnd1 As Integer
        Dim Nx As Integer

        Randomize()
        ' rnd1 runs from 0 to 19 and Nombre2 from 1 to 100. Nombre1 is their product, for example
        ' 37 * 5 = 185, through implicit conversions between text and numbers.
        rnd1 = CInt(Int(20 * Rnd()))

        Nombre2.Text = Int(100 * Rnd()) + 1

        Nombre1.Text = CDbl(Nombre2.Text) * rnd1

        Nx = ListView5.Items.Count
        ' i picks a row from 0 to Nx - 1. With 10 questions and Rnd() = 0.42, it is Int(4.2) = 4.
        i = CInt(Int(Nx * Rnd()))

        C1QuestionCultureGenerale = ListView5.Items.Item(i)

        OperationFait.Text = C1QuestionCultureGenerale.SubItems(0).Text
        ' The expected answer goes into Tampon1Ok, which BtnReponse_Click compares against and
        ' Timer1_Tick copies into ReponseOk.
        Tampon1Ok.Text = C1QuestionCultureGenerale.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        ' The question is now open: the answer box is enabled, while the buttons and the level
        ' list stay locked until the pupil types or the time runs out.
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
    ''' Reads a |-separated text file line by line into ListView1, one item per line, with the first
    ''' field as the item text and the rest as subitems. Returns True when reading ends without an
    ''' exception, and False otherwise.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String =
              "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") _
                As Boolean
        Dim Cellules() As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim Branches As New ArrayList
        Dim MonStreamReader As IO.StreamReader
        Dim sLigne As String
        Dim bRes As Boolean = False

        Try

            'Initialise le string à vide
            sLigne = ""

            'Je teste si l'utilisateur a entré le  nom et le  emplacement du  fichier
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is always |, whatever the caller passes.
            sSeperator = "|"

            'Je crée un StreamReader en lecture pour lire dans le fichier
            MonStreamReader = New IO.StreamReader(sPath)

            'Je test si le fichier existe
            If IO.File.Exists(sPath) Then

                'Je veux voir les éléments dans 1 tableau, donc 1 colonnne
                ListView1.View = View.Details

                'Affiche les grilles du TreeView
                ListView1.GridLines = True

                'Une ligne un enregistrement clique sur 1 ligne, on sélectionne toute la ligne
                ListView1.FullRowSelect = True

                'Dans ce cas ci, sLigne se compose avec les données du StreamReader
                Do
                    ' ReadLine returns Nothing at the end of the file, which ends the loop, and
                    ' the test below skips that final Nothing.
                    sLigne = MonStreamReader.ReadLine
                    If Not sLigne Is Nothing Then

                        'Insère les données dans un array
                        Cellules = sLigne.Split(sSeperator)
                        ' A line a|b|c gives item text a with subitems b and c. An empty line
                        ' still gives one item with a single empty cell.
                        Item = New System.Windows.Forms.ListViewItem(Cellules)
                        ' Items are appended, so calling the loader twice duplicates every row.
                        ListView1.Items.Add(Item)

                    End If
                Loop Until sLigne Is Nothing

                'Referme le stream
                MonStreamReader.Close()

            End If

            ' This line is reached only when nothing above threw.
            bRes = True

        Catch ex As Exception
        End Try

        Return bRes

    End Function
    ''' <summary>
    ''' The same reader as Fill_TreeView, but it fills ListView2, uses textfile2 as the fallback
    ''' path and shows an error box on failure.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String =
              "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") _
                As Boolean
        Dim Cellules() As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim Branches As New ArrayList
        Dim MonStreamReader As IO.StreamReader
        Dim sLigne As String
        Dim bRes As Boolean = False

        Try

            'Initialise le string à vide
            sLigne = ""

            'Je teste si l'utilisateur a entré le  nom et le  emplacement du  fichier
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            'Je crée un StreamReader en lecture pour lire dans le fichier
            MonStreamReader = New IO.StreamReader(sPath)

            'Je test si le fichier existe
            If IO.File.Exists(sPath) Then

                'Je veux voir les éléments dans 1 tableau, donc 1 colonnne
                ListView2.View = View.Details

                'Affiche les grilles du TreeView
                ListView2.GridLines = True

                'Une ligne un enregistrement clique sur 1 ligne, on sélectionne toute la ligne
                ListView2.FullRowSelect = True

                'Dans ce cas ci, sLigne se compose avec les données du StreamReader
                Do
                    sLigne = MonStreamReader.ReadLine
                    If Not sLigne Is Nothing Then

                        'Insère les données dans un array
                        Cellules = sLigne.Split(sSeperator)
                        Item = New System.Windows.Forms.ListViewItem(Cellules)
                        ListView2.Items.Add(Item)
                    End If
                Loop Until sLigne Is Nothing

                'Referme le stream
                MonStreamReader.Close()

            End If

            bRes = True

        Catch ex As Exception
            ' The exception message is shown with the form title as the caption, and the function
            ' then returns False.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return bRes

    End Function
    ''' <summary>
    ''' The same reader again, filling ListView3, with textfile3 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String =
              "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") _
                As Boolean
        Dim Cellules() As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim Branches As New ArrayList
        Dim MonStreamReader As IO.StreamReader
        Dim sLigne As String
        Dim bRes As Boolean = False

        Try

            'Initialise le string à vide
            sLigne = ""

            'Je teste si l'utilisateur a entré le  nom et le  emplacement du  fichier
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            'Je crée un StreamReader en lecture pour lire dans le fichier
            MonStreamReader = New IO.StreamReader(sPath)

            'Je test si le fichier existe
            If IO.File.Exists(sPath) Then

                'Je veux voir les éléments dans 1 tableau, donc 1 colonnne
                ListView3.View = View.Details

                'Affiche les grilles du TreeView
                ListView3.GridLines = True

                'Une ligne un enregistrement clique sur 1 ligne, on sélectionne toute la ligne
                ListView3.FullRowSelect = True

                'Dans ce cas ci, sLigne se compose avec les données du StreamReader
                Do
                    sLigne = MonStreamReader.ReadLine
                    If Not sLigne Is Nothing Then

                        'Insère les données dans un array
                        Cellules = sLigne.Split(sSeperator)
                        Item = New System.Windows.Forms.ListViewItem(Cellules)
                        ListView3.Items.Add(Item)
                    End If
                Loop Until sLigne Is Nothing

                'Referme le stream
                MonStreamReader.Close()

            End If

            bRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return bRes

    End Function
    ''' <summary>
    ''' The same reader for ListView4, with textfile4 as the fallback path. Its rows give the
    ''' starting time, and the observation and points for each outcome.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String =
              "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") _
                As Boolean
        Dim Cellules() As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim Branches As New ArrayList
        Dim MonStreamReader As IO.StreamReader
        Dim sLigne As String
        Dim bRes As Boolean = False

        Try

            'Initialise le string à vide
            sLigne = ""

            'Je teste si l'utilisateur a entré le  nom et le  emplacement du  fichier
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"

            'Je crée un StreamReader en lecture pour lire dans le fichier
            MonStreamReader = New IO.StreamReader(sPath)

            'Je test si le fichier existe
            If IO.File.Exists(sPath) Then

                'Je veux voir les éléments dans 1 tableau, donc 1 colonnne
                ListView4.View = View.Details

                'Affiche les grilles du TreeView
                ListView4.GridLines = True

                'Une ligne un enregistrement clique sur 1 ligne, on sélectionne toute la ligne
                ListView4.FullRowSelect = True

                'Dans ce cas ci, sLigne se compose avec les données du StreamReader
                Do
                    sLigne = MonStreamReader.ReadLine
                    If Not sLigne Is Nothing Then

                        'Insère les données dans un array
                        'Pour chaque ligne
                        Cellules = sLigne.Split(sSeperator)
                        Item = New System.Windows.Forms.ListViewItem(Cellules)
                        ListView4.Items.Add(Item)
                    End If
                Loop Until sLigne Is Nothing

                'Referme le stream
                MonStreamReader.Close()

            End If

            bRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return bRes

    End Function
    ''' <summary>
    ''' The same reader for ListView5, the question bank, with textfile5 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String =
              "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") _
                As Boolean
        Dim Cellules() As String
        Dim Item As System.Windows.Forms.ListViewItem
        Dim Branches As New ArrayList
        Dim MonStreamReader As IO.StreamReader
        Dim sLigne As String
        Dim bRes As Boolean = False

        Try

            'Initialise le string à vide
            sLigne = ""

            'Je teste si l'utilisateur a entré le  nom et le  emplacement du  fichier
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"

            'Je crée un StreamReader en lecture pour lire dans le fichier
            MonStreamReader = New IO.StreamReader(sPath)

            'Je test si le fichier existe
            If IO.File.Exists(sPath) Then

                'Je veux voir les éléments dans 1 tableau, donc 1 colonnne
                ListView5.View = View.Details

                'Affiche les grilles du TreeView
                ListView5.GridLines = True

                'Une ligne un enregistrement clique sur 1 ligne, on sélectionne toute la ligne
                ListView5.FullRowSelect = True

                'Dans ce cas ci, sLigne se compose avec les données du StreamReader
                Do
                    sLigne = MonStreamReader.ReadLine
                    If Not sLigne Is Nothing Then

                        'Insère les données dans un array
                        'Pour chaque ligne
                        Cellules = sLigne.Split(sSeperator)
                        Item = New System.Windows.Forms.ListViewItem(Cellules)
                        ListView5.Items.Add(Item)
                    End If
                Loop Until sLigne Is Nothing

                'Referme le stream
                MonStreamReader.Close()

            End If

            bRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return bRes

    End Function

    ''' <summary>
    ''' Marks the pupil's answer right or wrong, appends a result row to ListView1 and rewrites the
    ''' history file with all rows.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object,
             ByVal e As System.EventArgs) Handles BtnReponse.Click

        ''''FORMULE A COPIER POUR  NE  PAS VIDER LE TABLEAU
        ReponseOk.Text = Tampon1Ok.Text
        ' ReponseOk and the two statement fields are filled before the verdict, so the record
        ' holds both the pupil's text and the expected answer.
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' The match is an exact text comparison, so 12 and 12 followed by a trailing space count
        ' as different answers.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping Timer1 keeps Timer1_Tick from recording a second, timed-out row for this
            ' question.
            Timer1.Stop()
            ' !!!!!!!!!!!!!!!           FELICITATION    !!!!!!!!!!!!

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
            ' BtnOperation and the level list are reopened so the pupil can ask for the next
            ' question.
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            'Je remplie le tableau avec array
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            ' A right answer takes its observation and points from row 0 of ListView4.
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            ' Time used is the start value minus what is left on Chrono, for example 60 - 45 = 15.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' The two tests are complementary, so exactly one verdict block runs.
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

            'Je remplie le tableau avec array
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            ' A wrong answer takes its observation and points from row 1 of ListView4.
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If


        ' Both branches append the same fifteen-cell row: date, user, subject, lesson, level,
        ' question, encrypted answer, encrypted expected answer, the two statement texts,
        ' observation, time, points, Reste and ResteOk.
        If ListView1.Items.Count = 0 Then
            Dim Item1 As ListViewItem
            Item1 = ListView1.Items.Add(DateDuJour.Text)
            Item1.SubItems.Add(NomUtilisateur.Text)
            Item1.SubItems.Add(MatiereFait.Text)
            Item1.SubItems.Add(LessonFait.Text)
            Item1.SubItems.Add(NiveauFait.Text)
            Item1.SubItems.Add(OperationFait.Text)

            ' DES uses the same 8 UTF-8 bytes as both key and IV. With the provider's default
            ' PKCS7 padding, even an empty answer gives one 8-byte block, which Base64 turns into
            ' 12 characters.
            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim myDes1 As New System.Security.Cryptography.DESCryptoServiceProvider
            myDes1.Key = cle1
            myDes1.IV = cle1
            Dim myEncryptor1 As System.Security.Cryptography.ICryptoTransform
            myEncryptor1 = myDes1.CreateEncryptor
            Dim textData1 As String = Reponse.Text
            Dim bytesTOBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData1)
            Dim bytesEncrypted1 As Byte() = myEncryptor1.TransformFinalBlock(bytesTOBeEncrypted1, 0, bytesTOBeEncrypted1.Length)
            ' Base64 output contains no | and no line break, so the encrypted text fits in one
            ' field of the history line.
            reponseCoder = System.Convert.ToBase64String(bytesEncrypted1)
            Item1.SubItems.Add(reponseCoder)
            ' A second provider encrypts the expected answer the same way.
            Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim myDes2 As New System.Security.Cryptography.DESCryptoServiceProvider
            myDes2.Key = cle2
            myDes2.IV = cle2
            Dim myEncryptor2 As System.Security.Cryptography.ICryptoTransform
            myEncryptor2 = myDes2.CreateEncryptor
            Dim textData2 As String = ReponseOk.Text
            Dim bytesTOBeEncrypted2 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData2)
            Dim bytesEncrypted2 As Byte() = myEncryptor2.TransformFinalBlock(bytesTOBeEncrypted2, 0, bytesTOBeEncrypted2.Length)
            reponseOkCoder = System.Convert.ToBase64String(bytesEncrypted2)
            Item1.SubItems.Add(reponseOkCoder)

            Item1.SubItems.Add(EnonceFait.Text)
            Item1.SubItems.Add(ReponseEnonce.Text)
            Item1.SubItems.Add(Observation.Text)
            Item1.SubItems.Add(Temps.Text)
            Item1.SubItems.Add(Point.Text)
            ' Reste and ResteOk fill the last two cells, which the file writer below reads as
            ' SubItems(13) and SubItems(14).
            Item1.SubItems.Add(Reste.Text)
            Item1.SubItems.Add(ResteOk.Text)

            Item1 = Nothing

        Else

            ' The same row as above, appended to a list that already has rows.
            Dim Item1 As ListViewItem
            Item1 = ListView1.Items.Add(DateDuJour.Text)
            Item1.SubItems.Add(NomUtilisateur.Text)
            Item1.SubItems.Add(MatiereFait.Text)
            Item1.SubItems.Add(LessonFait.Text)
            Item1.SubItems.Add(NiveauFait.Text)
            Item1.SubItems.Add(OperationFait.Text)

            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim myDes1 As New System.Security.Cryptography.DESCryptoServiceProvider
            myDes1.Key = cle1
            myDes1.IV = cle1
            Dim myEncryptor1 As System.Security.Cryptography.ICryptoTransform
            myEncryptor1 = myDes1.CreateEncryptor
            Dim textData1 As String = Reponse.Text
            Dim bytesTOBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData1)
            Dim bytesEncrypted1 As Byte() = myEncryptor1.TransformFinalBlock(bytesTOBeEncrypted1, 0, bytesTOBeEncrypted1.Length)
            reponseCoder = System.Convert.ToBase64String(bytesEncrypted1)
            Item1.SubItems.Add(reponseCoder)

            Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim myDes2 As New System.Security.Cryptography.DESCryptoServiceProvider
            myDes2.Key = cle2
            myDes2.IV = cle2
            Dim myEncryptor2 As System.Security.Cryptography.ICryptoTransform
            myEncryptor2 = myDes2.CreateEncryptor
            Dim textData2 As String = ReponseOk.Text
            Dim bytesTOBeEncrypted2 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData2)
            Dim bytesEncrypted2 As Byte() = myEncryptor2.TransformFinalBlock(bytesTOBeEncrypted2, 0, bytesTOBeEncrypted2.Length)
            reponseOkCoder = System.Convert.ToBase64String(bytesEncrypted2)
            Item1.SubItems.Add(reponseOkCoder)


            Item1.SubItems.Add(EnonceFait.Text)
            Item1.SubItems.Add(ReponseEnonce.Text)
            Item1.SubItems.Add(Observation.Text)
            Item1.SubItems.Add(Temps.Text)
            Item1.SubItems.Add(Point.Text)
            Item1.SubItems.Add(Reste.Text)
            Item1.SubItems.Add(ResteOk.Text)

            Item1 = Nothing

        End If

        ' The date and user are refreshed for the next record.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text

        ' The question, answers and statements are cleared, and the next question fills them
        ' again.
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

        ''Je vide ou je reconstruie un fichier texte 
        '' Je récupère le contenu du fichier pris en parametre
        Dim Monstreamwriter1 As StreamWriter

        ' StreamWriter overwrites textfile1, and every ListView1 row is written as one |-separated
        ' line of fifteen fields. A loaded row with fewer fields makes SubItems(14) throw.
        Monstreamwriter1 = New StreamWriter(textfile1)
        Dim Item3 As ListViewItem
        '' remplir ou reconstruire le fichier avec un Voidue
        For Each Item3 In Me.ListView1.Items
            Monstreamwriter1.WriteLine(Item3.Text & "|" & Item3.SubItems(1).Text & "|" & Item3.SubItems(2).Text & "|" & Item3.SubItems(3).Text & "|" & Item3.SubItems(4).Text & "|" & Item3.SubItems(5).Text & "|" & Item3.SubItems(6).Text & "|" & Item3.SubItems(7).Text & "|" & Item3.SubItems(8).Text & "|" & Item3.SubItems(9).Text & "|" & Item3.SubItems(10).Text & "|" & Item3.SubItems(11).Text & "|" & Item3.SubItems(12).Text & "|" & Item3.SubItems(13).Text & "|" & Item3.SubItems(14).Text)
        Next

        ' Fermer Le Fichier
        Monstreamwriter1.Close()

        ' Disabled after Reponse is cleared, because clearing it raises TextChanged, which would
        ' enable the button.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a new question with the same steps as the end of the Load handler: restart the
    ''' countdown, draw a random question row and reopen the answer box.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object,
              ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

        Dim rnd1 As Integer
        Dim Nx As Integer

        Randomize()
        rnd1 = CInt(Int(20 * Rnd()))

        Nombre2.Text = Int(100 * Rnd()) + 1

        Nombre1.Text = CDbl(Nombre2.Text) * rnd1


        Nx = ListView5.Items.Count
        ' Picks a random row from 0 to Count - 1. An empty question bank gives 0, and the lookup
        ' below then throws.
        i = CInt(Int(Nx * Rnd()))

        C1QuestionCultureGenerale = ListView5.Items.Item(i)

        OperationFait.Text = C1QuestionCultureGenerale.SubItems(0).Text
        ' Tampon1Ok keeps the expected answer for the comparison in BtnReponse_Click.
        Tampon1Ok.Text = C1QuestionCultureGenerale.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but hidden two lines below, so its text stays empty in the record.
        Reste.Enabled = True
        ' The level list is locked until an answer or a timeout reopens it.
        NiveauFait.Enabled = False
        Reste.Visible = False

        Chrono.Visible = True
        'Reset du resultat ce n'est pas le reset des champs
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    ''' <summary>
    ''' Counts Chrono down on each Timer1 interval. At zero, it records the question as missed,
    ''' using the expected answer, row 1 of ListView4 and the full time, and then rewrites the
    ''' history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is read as a number and written back one lower, so it must hold a whole
        ' number.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then
            ' The timer is stopped first so the timeout is recorded only once.
            Timer1.Stop()

            ''''FORMULE A COPIER POUR  NE  PAS VIDER LE TABLEAU
            ReponseOk.Text = Tampon1Ok.Text
            ' The expected answer has already been copied into ReponseOk, as in BtnReponse_Click,
            ' so the record holds it.
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text

            ' !!!!!!!!!!!!!!!           SÈLECTIONEZ LE NIVEAU DÉSIRÉ   !!!!!!!!!!!!
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Only the level list is reopened here. BtnOperation is enabled at the end of this
            ' block.
            NiveauFait.Enabled = True

            ' Ceci est la technique pour aller chercher une valeur se trouvant dans un listview 
            ' Je crée à cette escaliers avec des éléments etq ue je leur donne aux variables
            item4 = ListView4.Items.Item(1)
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the full starting time, for example 60 - 0 = 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' The same fifteen-cell row layout as in BtnReponse_Click.
            If ListView1.Items.Count = 0 Then
                Dim Item1 As ListViewItem
                Item1 = ListView1.Items.Add(DateDuJour.Text)
                Item1.SubItems.Add(NomUtilisateur.Text)
                Item1.SubItems.Add(MatiereFait.Text)
                Item1.SubItems.Add(LessonFait.Text)
                Item1.SubItems.Add(NiveauFait.Text)
                Item1.SubItems.Add(OperationFait.Text)

                ' The pupil's answer gets the same DES and Base64 encoding as in BtnReponse_Click.
                Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myDes1 As New System.Security.Cryptography.DESCryptoServiceProvider
                myDes1.Key = cle1
                myDes1.IV = cle1
                Dim myEncryptor1 As System.Security.Cryptography.ICryptoTransform
                myEncryptor1 = myDes1.CreateEncryptor
                Dim textData1 As String = Reponse.Text
                Dim bytesTOBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData1)
                Dim bytesEncrypted1 As Byte() = myEncryptor1.TransformFinalBlock(bytesTOBeEncrypted1, 0, bytesTOBeEncrypted1.Length)
                reponseCoder = System.Convert.ToBase64String(bytesEncrypted1)
                Item1.SubItems.Add(reponseCoder)
                Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myDes2 As New System.Security.Cryptography.DESCryptoServiceProvider
                myDes2.Key = cle2
                myDes2.IV = cle2
                Dim myEncryptor2 As System.Security.Cryptography.ICryptoTransform
                myEncryptor2 = myDes2.CreateEncryptor
                Dim textData2 As String = ReponseOk.Text
                Dim bytesTOBeEncrypted2 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData2)
                Dim bytesEncrypted2 As Byte() = myEncryptor2.TransformFinalBlock(bytesTOBeEncrypted2, 0, bytesTOBeEncrypted2.Length)
                reponseOkCoder = System.Convert.ToBase64String(bytesEncrypted2)
                Item1.SubItems.Add(reponseOkCoder)


                Item1.SubItems.Add(EnonceFait.Text)
                Item1.SubItems.Add(ReponseEnonce.Text)
                Item1.SubItems.Add(Observation.Text)
                Item1.SubItems.Add(Temps.Text)
                Item1.SubItems.Add(Point.Text)
                Item1.SubItems.Add(Reste.Text)
                Item1.SubItems.Add(ResteOk.Text)

                Item1 = Nothing

            Else

                Dim Item1 As ListViewItem
                Item1 = ListView1.Items.Add(DateDuJour.Text)
                Item1.SubItems.Add(NomUtilisateur.Text)
                Item1.SubItems.Add(MatiereFait.Text)
                Item1.SubItems.Add(LessonFait.Text)
                Item1.SubItems.Add(NiveauFait.Text)
                Item1.SubItems.Add(OperationFait.Text)

                Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myDes1 As New System.Security.Cryptography.DESCryptoServiceProvider
                myDes1.Key = cle1
                myDes1.IV = cle1
                Dim myEncryptor1 As System.Security.Cryptography.ICryptoTransform
                myEncryptor1 = myDes1.CreateEncryptor
                Dim textData1 As String = Reponse.Text
                Dim bytesTOBeEncrypted1 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData1)
                Dim bytesEncrypted1 As Byte() = myEncryptor1.TransformFinalBlock(bytesTOBeEncrypted1, 0, bytesTOBeEncrypted1.Length)
                reponseCoder = System.Convert.ToBase64String(bytesEncrypted1)
                Item1.SubItems.Add(reponseCoder)

                Dim cle2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myDes2 As New System.Security.Cryptography.DESCryptoServiceProvider
                myDes2.Key = cle2
                myDes2.IV = cle2
                Dim myEncryptor2 As System.Security.Cryptography.ICryptoTransform
                myEncryptor2 = myDes2.CreateEncryptor
                Dim textData2 As String = ReponseOk.Text
                Dim bytesTOBeEncrypted2 As Byte() = System.Text.Encoding.UTF8.GetBytes(textData2)
                Dim bytesEncrypted2 As Byte() = myEncryptor2.TransformFinalBlock(bytesTOBeEncrypted2, 0, bytesTOBeEncrypted2.Length)
                reponseOkCoder = System.Convert.ToBase64String(bytesEncrypted2)
                Item1.SubItems.Add(reponseOkCoder)

                Item1.SubItems.Add(EnonceFait.Text)
                Item1.SubItems.Add(ReponseEnonce.Text)
                Item1.SubItems.Add(Observation.Text)
                Item1.SubItems.Add(Temps.Text)
                Item1.SubItems.Add(Point.Text)
                Item1.SubItems.Add(Reste.Text)
                Item1.SubItems.Add(ResteOk.Text)

                Item1 = Nothing

            End If

            ' The date and user are refreshed, and the working fields are cleared for the next
            ' question.
            DateDuJour.Text = System.DateTime.Now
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

            ''Je vide ou je reconstruie un fichier texte 
            '' Je récupère le contenu du fichier pris en parametre
            Dim Monstreamwriter1 As StreamWriter

            ' The whole list is written back over textfile1, one line per row.
            Monstreamwriter1 = New StreamWriter(textfile1)
            Dim Item3 As ListViewItem
            '' remplir ou reconstruire le fichier avec un Voidue
            For Each Item3 In Me.ListView1.Items
                Monstreamwriter1.WriteLine(Item3.Text & "|" & Item3.SubItems(1).Text & "|" & Item3.SubItems(2).Text & "|" & Item3.SubItems(3).Text & "|" & Item3.SubItems(4).Text & "|" & Item3.SubItems(5).Text & "|" & Item3.SubItems(6).Text & "|" & Item3.SubItems(7).Text & "|" & Item3.SubItems(8).Text & "|" & Item3.SubItems(9).Text & "|" & Item3.SubItems(10).Text & "|" & Item3.SubItems(11).Text & "|" & Item3.SubItems(12).Text & "|" & Item3.SubItems(13).Text & "|" & Item3.SubItems(14).Text)
            Next

            ' Fermer Le Fichier
            Monstreamwriter1.Close()

            ' BtnReponse is disabled after Reponse was cleared above, so the TextChanged raised by
            ' that clearing cannot leave it enabled.
            BtnReponse.Enabled = False

            ' BtnOperation reopens so the pupil can ask for the next question.
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse enables the answer button, and the handlers that clear Reponse disable
    ''' it afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
