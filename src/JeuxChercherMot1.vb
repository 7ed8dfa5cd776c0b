' Runs a timed word-guessing quiz. At load, Fill_TreeView fills ListView1 from a "|"-separated
' text file, one row per line. Load and BtnSuivant then pick a random row, show its prompt in
' Enonce and keep its two accepted answers in Tampon and Tampon2. BtnReponse checks the typed
' answer against those two, while Timer1 counts Chrono down from 180 and locks input when it
' reaches 0.
Imports System.IO

Public Class JeuxChercherMot1
    'Déclaration des variables globales
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1, arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' This initializer runs when the form object is built, before Load, so it uses whatever chemin
    ''' holds at that moment.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\ChercherMot1.txt"

    Private Sub JeuxChercherMot1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        Dim chargementOk As Boolean = Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\ChercherMot1.txt")

        'Les Initialisations
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""

        ' If loading failed, the timer is never started and both input and the next button stay
        ' disabled, so no question is drawn from the list.
        If Not chargementOk Then
            Reponse.Enabled = False
            BtnSuivant.Enabled = False
            Exit Sub
        End If

        Timer1.Start()
        Chrono.Text = "180"

        Randomize()

        'Pour la question

        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so the index falls in 0 to Count-1; with 5 rows and Rnd
        ' 0.93, Int(4.65) gives row 4. This needs at least one row in the list.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)

        ' Since Rnd is below 1, Int(1 * Rnd) is always 0, so the block below always runs.
        k = Int(1 * (Rnd() + 0))


        'Affichage de notre question
        If (k = 0) Then
            ' The prompt is column 1 followed by column 0, and columns 2 and 3 are the two
            ' accepted answers, so every file line needs at least four fields.
            Enonce.Text = item1.SubItems(1).Text + item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If


    End Sub

    'Routine pour lire le fichier de la base des données du Questionnaire
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrData As New ArrayList
        Dim Items() As String
        Dim bSuccess As Boolean = False
        Dim BDQ As StreamReader
        Dim LineRead As String = ""

        Try
            ' An empty path falls back to the textfile1 field.
            If (Len(sPath) = 0) Then
                sPath = textfile1
            End If
            sSeperator = "|"

            ' A missing file throws here, the Catch reports it, and the function returns False
            ' with the list left empty.
            BDQ = New StreamReader(sPath)

            ' The reader is already open at this point, so a missing file has thrown before
            ' reaching this check.
            If (System.IO.File.Exists(sPath) = True) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    LineRead = BDQ.ReadLine()
                    If LineRead IsNot Nothing Then
                        ' Each line such as "w|x|y|z" becomes a row whose text is "w" and whose
                        ' subitems 1 to 3 are "x", "y" and "z"; SubItems(0) is the row text
                        ' itself.
                        Items = LineRead.Split(New Char() {sSeperator})
                        Dim lstViewItem As New System.Windows.Forms.ListViewItem(Items)
                        ListView1.Items.Add(lstViewItem)
                    End If
                Loop Until LineRead Is Nothing

                BDQ.Close()
            End If

            ' This is the only place the result is set to True, so any exception leaves the
            ' default of False.
            Fill_TreeView = True
        Catch ex As Exception
            MessageBox.Show("Impossible de lire le fichier des questions : " + ex.Message)
        End Try
    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon.Text
        ReponseOk2.Text = Tampon2.Text

        ' The match is an exact string comparison against either stored answer.
        If (Reponse.Text = ReponseOk.Text) Or (Reponse.Text = ReponseOk2.Text) Then
            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            ' ReponseOk is changed to show the answer that matched, and it still equals Reponse,
            ' so the "wrong answer" test below stays false.
            If (Reponse.Text = Tampon.Text) Then
                ReponseOk.Text = Tampon.Text
            ElseIf (Reponse.Text = Tampon2.Text) Then
                ReponseOk.Text = Tampon2.Text
            End If

        End If

        ' This is the complement of the first test, so exactly one of the two outcomes is shown.
        If (Reponse.Text <> ReponseOk.Text) And (Reponse.Text <> ReponseOk2.Text) Then
            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Repeats the reset and random draw from Load, and restarts the 180-step countdown.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        Timer1.Start()
        Chrono.Text = "180"

        ImageRater.Visible = False
        TexteRater.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse.Enabled = True


        Randomize()

        'Pour la question

        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)

        k = Int(1 * (Rnd() + 0))


        'Affichage de notre question
        If (k = 0) Then
            Enonce.Text = item1.SubItems(1).Text + item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Ici on manipule le chronomètre du jeu ou compte à rebours

        Chrono.Text -= 1

        ' Chrono.Text is converted implicitly to a number here and in the subtraction above.
        ' Starting from "180", it reaches 0 on the 180th tick, which stops the timer and disables
        ' input.
        If (Chrono.Text = 0) Then
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
        End If


    End Sub


End Class
