Partial Public Class C1DevoirNbreRelatif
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
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Nombre3 As System.Windows.Forms.TextBox
    Friend WithEvents Ordre As System.Windows.Forms.TextBox

    Dim i As Integer
    Dim y As Integer
    Dim x As Integer
    Dim a As String
    Dim b As String

    Private Sub C1DevoirNbreRelatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        ' Each file fills its own ListView. The Boolean results are not checked, so loading
        ' continues even when a file could not be read.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionNbreRelatif.txt", "|")

        NiveauFait.Items.Add("1")

        ' Only level "1" exists, so the combo box always shows it.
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
        ' Assigning the DateTime to Text formats the date and time with the current culture.
        DateDuJour.Text = System.DateTime.Now
        ' The pupil's name is copied from the Login control of the Identification form.
        NomUtilisateur.Text = Identification.Login.Text
        ' This takes the first field of the first row of MatiereC1.txt. If that file is missing,
        ' empty or unread, there is no row 0 and the subject is left blank.
        If ListView2.Items.Count > 0 Then
            MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        End If
        ' This uses the first row of LeconC1.txt, and throws if that file gave no row.
        LessonFait.Text = ListView3.Items(0).SubItems(0).Text

        'N.B: Recuperation du temps alloué par le SU sur l'exercice selectionné

        Timer1.Start()
        ' The time limit is taken from the third column of the first row of OptionResultat.txt. A
        ' row with fewer than three fields makes this line throw.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        '--------------------------------------------------------______________________________________________

        Randomize()

        signe1(i + 0) = "-"
        signe1(i + 1) = "+"
        signe2(y + 0) = "-"
        signe2(y + 1) = "+"
        ' Rnd returns a value in [0, 1), so this gives 0 to 3. Each value selects exactly one of
        ' the four blocks below: 0 addition, 1 subtraction, 2 multiplication, 3 division.
        Dim choix As Integer = Int(4 * (Rnd() + 0)) '0,1,2,3
        Dim choixNmbre As Integer = (Int(10 * (Rnd() + 0)) + 2) ' 2->11 nbre de question à traiter
        i = (Int(10 * (Rnd() + 0)) + 2) 'j'utilise a cette nuance 2->11 le tableau qui donne deux choix donc il faut faire des repétes donc supposons signe1(2) on relance aleatoirement 2 et on prend pour 3 et aleatoirement on peut etre sure d'avoir le plus possible une combinason egalement 2->11 donc le tableau est reconstituer avec un nouveau i aleatoire
        If choix = 0 Then
            Randomize()
            Dim choix1 As Integer = Int(50 * Rnd() + 0)
            ' The second operand is drawn from 1 to 50, never 0, so the division case below can
            ' never divide by zero. The first operand runs from 0 to 49.
            Dim choix2 As Integer = (Int(50 * Rnd() + 0) + 1)

            i = i + 1
            ' This overwrites the earlier value of i with 0 or 1, so signe1(i) is either "-" or
            ' "+".
            i = Int(2 * Rnd() + 0) 'reconstitution avec i=0-1  des deux postes de la serie x-y en faite les deux champs (signe1 et signe2)

            y = y + 1
            ' This is the same 0-or-1 draw for the second operand's sign, independent of the
            ' first.
            y = Int(2 * Rnd() + 0)

            ' The number is built as text, sign first, such as "-7" or "+0". A zero can therefore
            ' appear with either sign.
            a = signe1(i) + (choix1.ToString) 'on se retrouve a la fin à avoir deux nombre signés diifermment à chaque serie de question donc ce nombre change donc il n'est pas necessaire de le definire en defitivie ou l'incorporer car il ne cee qu'une fois donc je fais rien dessuns
            b = signe2(y) + (choix2.ToString)
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)
            OperationFait.Text = "(" + Nombre1.Text + ")  +  " + "(" + Nombre2.Text + ")" 'ceci n'est pas incorporer a la bdd donc ... besoin de donner les deux ordre en defitite(OrdreFait=0 equivaut a OperationFait="+")

            ' The signed text is converted back to a number before adding, so "-7" and "+12" give
            ' 5.
            Tampon1Ok.Text = Int(a) + Int(b)
            ' Ordre holds the same code as choix: 0 plus, 1 minus, 2 times, 3 divide.
            Ordre.Text = 0

        End If
        If choix = 1 Then
            Randomize()
            Dim choix1 As Integer = Int(50 * Rnd() + 0)
            Dim choix2 As Integer = (Int(50 * Rnd() + 0) + 1)

            i = i + 1
            i = Int(2 * Rnd() + 0) 'reconstitution avec i=0-1  des deux postes de la serie x-y en faite les deux champs (signe1 et signe2)

            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + (choix1.ToString) 'on se retrouve a la fin à avoir deux nombre signés diifermment à chaque serie de question donc ce nombre change donc il n'est pas necessaire de le definire en defitivie ou l'incorporer car il ne cee qu'une fois donc je fais rien dessuns
            b = signe2(y) + (choix2.ToString)
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)
            OperationFait.Text = "(" + Nombre1.Text + ")  -  " + "(" + Nombre2.Text + ")" 'ceci n'est pas incorporer a la bdd donc ... besoin de donner les deux ordre en defitite(OrdreFait=0 equivaut a OperationFait="+")

            ' With the same operands, "-7" and "+12" give -19.
            Tampon1Ok.Text = Int(a) - Int(b)
            Ordre.Text = 1

        End If
        If choix = 2 Then
            Randomize()
            Dim choix1 As Integer = Int(50 * Rnd() + 0)
            Dim choix2 As Integer = (Int(50 * Rnd() + 0) + 1)

            i = i + 1
            i = Int(2 * Rnd() + 0) 'reconstitution avec i=0-1  des deux postes de la serie x-y en faite les deux champs (signe1 et signe2)

            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + (choix1.ToString) 'on se retrouve a la fin à avoir deux nombre signés diifermment à chaque serie de question donc ce nombre change donc il n'est pas necessaire de le definire en defitivie ou l'incorporer car il ne cee qu'une fois donc je fais rien dessuns
            b = signe2(y) + (choix2.ToString)
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)
            OperationFait.Text = "(" + Nombre1.Text + ")  x  " + "(" + Nombre2.Text + ")" 'ceci n'est pas incorporer a la bdd donc ... besoin de donner les deux ordre en defitite(OrdreFait=0 equivaut a OperationFait="+")

            ' The largest possible magnitude is 49 x 50 = 2450.
            Tampon1Ok.Text = Int(a) * Int(b)
            Ordre.Text = 2


        End If
        If choix = 3 Then
            Randomize()
            Dim choix1 As Integer = Int(50 * Rnd() + 0)
            Dim choix2 As Integer = (Int(50 * Rnd() + 0) + 1)

            i = i + 1
            i = Int(2 * Rnd() + 0) 'reconstitution avec i=0-1  des deux postes de la serie x-y en faite les deux champs (signe1 et signe2)

            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + (choix1.ToString) 'on se retrouve a la fin à avoir deux nombre signés diifermment à chaque serie de question donc ce nombre change donc il n'est pas necessaire de le definire en defitivie ou l'incorporer car il ne cee qu'une fois donc je fais rien dessuns
            b = signe2(y) + (choix2.ToString)
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)
            OperationFait.Text = "(" + Nombre1.Text + ")  :  " + "(" + Nombre2.Text + ")" 'ceci n'est pas incorporer a la bdd donc ... besoin de donner les deux ordre en defitite(OrdreFait=0 equivaut a OperationFait="+")

            ' Both signed strings are converted to numbers and divided. The result is rounded to
            ' two decimals with Math.Round's default rounding to even, so "-7" and "+12" give
            ' -0.58. The stored text uses the current culture's decimal separator.
            Tampon1Ok.Text = Math.Round((a.ToString) / (b.ToString), 2)
            Ordre.Text = 3


        End If

        '----------------------------------------------------------_______________________________________________________-

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Once an exercise has been drawn, the mask is hidden and the answer box is opened for
        ' typing.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ' Clearing both answer fields keeps an earlier expected answer or entry from being shown
        ' with the new exercise.
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub

    'chargement du fichier listview1-----------------------------------------------------------------------
    Private Function Fill_TreeView(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", ByVal Optional sSeperator As String = "|") As Boolean
        ' This reads one text file into ListView1, one row per line. It returns True only when no
        ' exception was raised. A missing file makes the StreamReader constructor throw, which is
        ' caught, so the result is False.
        Dim sParts As String()
        Dim aryResults As ArrayList = New ArrayList

        Dim mFill_TreeView As Boolean = False
        Try
            Dim oListViewItem As ListViewItem
            Dim oStreamReader As System.IO.StreamReader
            Dim sLine As String = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is always replaced by "|", so a caller cannot choose another
            ' one.
            sSeperator = "|"

            oStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' Converting the separator to Char keeps only its first character. The
                        ' first field becomes the item text and the remaining fields become
                        ' subitems.
                        sParts = sLine.Split(CType(sSeperator, Char))
                        oListViewItem = New ListViewItem(sParts)
                        ' Rows are appended without clearing, so a second call would add the same
                        ' rows again.
                        ListView1.Items.Add(oListViewItem)
                    End If
                Loop While Not sLine Is Nothing

                oStreamReader.Close()
            End If
            mFill_TreeView = True
        Catch oException As Exception

        End Try
        Return mFill_TreeView
    End Function


    'chargement du fichier listview2-----------------------------------------------------------------------
    Private Function Fill_TreeView2(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", ByVal Optional sSeperator As String = "|") As Boolean
        ' This works like Fill_TreeView but fills ListView2 and falls back to textfile2 for an
        ' empty path.
        Dim sParts As String()
        Dim aryResults As ArrayList = New ArrayList
        Dim mFill_TreeView2 As Boolean = False
        Try
            Dim oListViewItem As ListViewItem
            Dim oStreamReader As System.IO.StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            oStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sParts = sLine.Split(CType(sSeperator, Char))
                        oListViewItem = New ListViewItem(sParts)
                        ListView2.Items.Add(oListViewItem)
                    End If
                Loop While Not sLine Is Nothing

                oStreamReader.Close()
            End If
            mFill_TreeView2 = True
        Catch oException As Exception
            MessageBox.Show(oException.Message)

        End Try
        Return mFill_TreeView2
    End Function

    'chargement du fichier listview3-----------------------------------------------------------------------
    Private Function Fill_TreeView3(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", ByVal Optional sSeperator As String = "|") As Boolean
        ' This works like Fill_TreeView but fills ListView3 and falls back to textfile3 for an
        ' empty path.
        Dim sParts As String()
        Dim aryResults As ArrayList = New ArrayList
        Dim mFill_TreeView3 As Boolean = False
        Try
            Dim oListViewItem As ListViewItem
            Dim oStreamReader As System.IO.StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            oStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sParts = sLine.Split(CType(sSeperator, Char))
                        oListViewItem = New ListViewItem(sParts)
                        ListView3.Items.Add(oListViewItem)
                    End If
                Loop While Not sLine Is Nothing

                oStreamReader.Close()
            End If
            mFill_TreeView3 = True
        Catch oException As Exception
            MessageBox.Show(oException.Message)

        End Try
        Return mFill_TreeView3
    End Function

    'chargement du fichier listview4------------------------------------------------------------------------
    Private Function Fill_TreeView4(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", ByVal Optional sSeperator As String = "|") As Boolean
        ' This works like Fill_TreeView but fills ListView4 and falls back to textfile4 for an
        ' empty path.
        Dim sParts As String()
        Dim aryResults As ArrayList = New ArrayList
        Dim mFill_TreeView4 As Boolean = False
        Try
            Dim oListViewItem As ListViewItem
            Dim oStreamReader As System.IO.StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            oStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sParts = sLine.Split(CType(sSeperator, Char))
                        oListViewItem = New ListViewItem(sParts)
                        ListView4.Items.Add(oListViewItem)
                    End If
                Loop While Not sLine Is Nothing

                oStreamReader.Close()
            End If
            mFill_TreeView4 = True
        Catch oException As Exception
            MessageBox.Show(oException.Message)

        End Try
        Return mFill_TreeView4
    End Function

    'chargement du fichier listview5-----------------------------------------------------------------------
    Private Function Fill_TreeView5(ByVal Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", ByVal Optional sSeperator As String = "|") As Boolean
        ' This works like Fill_TreeView but fills ListView5 and falls back to textfile5 for an
        ' empty path.
        Dim sParts As String()
        Dim aryResults As ArrayList = New ArrayList
        Dim mFill_TreeView5 As Boolean = False
        Try
            Dim oListViewItem As ListViewItem
            Dim oStreamReader As System.IO.StreamReader
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            oStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = oStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sParts = sLine.Split(CType(sSeperator, Char))
                        oListViewItem = New ListViewItem(sParts)
                        ListView5.Items.Add(oListViewItem)
                    End If
                Loop While Not sLine Is Nothing

                oStreamReader.Close()
            End If
            mFill_TreeView5 = True
        Catch oException As Exception

        End Try
        Return mFill_TreeView5
    End Function

End Class
