''' <summary>
''' Runs a timed word-puzzle round on a form. Rows read from a pipe-separated text file fill
''' ListView1. A random row's first eight fields are then joined in one of seven fixed orders to
''' form the scrambled prompt in Enonce, and its ninth field is held in Tampon as the expected
''' answer. Load fills the list and starts the first round, BtnSuivant starts each later round,
''' BtnReponse compares the typed text with Tampon, and Timer1 counts Chrono down from 180. A round
''' ends on any submitted answer or when the count reaches zero; in both cases the timer stops and
''' Reponse stays disabled until BtnSuivant is clicked.
''' </summary>
Public Class JeuxChercherMot3
    Dim a, b, c, d As Double
    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double
    Dim a3, b3, c3, d3 As Double
    ''' <summary>
    ''' k holds the layout index as a whole number from 0 to 6, stored as a Double because Int
    ''' returns one; Load and BtnSuivant both write k, i and item1.
    ''' </summary>
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As Windows.Forms.ListViewItem
    Dim item2 As Windows.Forms.ListViewItem

    ''' <summary>
    ''' Field initializers run once when the form is constructed, so textfile1 keeps whatever chemin
    ''' held at that moment; later changes to chemin do not reach it.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\ChercherMot3.txt"
    Private Sub JeuxChercherMot3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The list must be filled before a row is picked, because the selection below indexes
        ' ListView1.Items directly.
        Dim chargementOk As Boolean = Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\ChercherMot3.txt", "|")

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        ' When the read fails, the timer never starts and BtnSuivant is disabled, so no round can
        ' begin.
        If Not chargementOk Then
            Reponse.Enabled = False
            BtnSuivant.Enabled = False
            Exit Sub
        End If
        Timer1.Start()
        ' Chrono holds the remaining count as text; Timer1_Tick subtracts one per tick and ends
        ' the round at 0.
        Chrono.Text = "180"
        ' Randomize seeds Rnd from the system timer, so each run draws different rows and layouts.
        Randomize()

        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so Int(count * Rnd) falls in 0..count-1; with 10 rows and
        ' Rnd = 0.97 this gives Int(9.7) = 9, the last row. The list must hold at least one row
        ' here.
        i = Int(i * (Rnd() + 0))

        item1 = Me.ListView1.Items(i)

        ' The same scheme picks one of seven layouts; for example, Rnd = 0.5 gives Int(3.5) = 3.
        k = Int(7 * (Rnd() + 0))

        ' Each of the seven branches uses fields 0 to 7 exactly once, in its own order, so only
        ' the order of the pieces changes. Field 8 is the answer, so the chosen row needs at least
        ' nine fields.
        If k = 0 Then
            Enonce.Text = item1.SubItems.Item(1).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(5).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 1 Then
            Enonce.Text = item1.SubItems.Item(5).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 2 Then
            Enonce.Text = item1.SubItems.Item(2).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 3 Then
            Enonce.Text = item1.SubItems.Item(4).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 4 Then
            Enonce.Text = item1.SubItems.Item(6).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(7).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 5 Then
            Enonce.Text = item1.SubItems.Item(7).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(6).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 6 Then
            Enonce.Text = item1.SubItems.Item(3).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(6).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
    End Sub
    ''' <summary>
    ''' Adds one ListView1 item per line of the file, with the line's split pieces as its columns.
    ''' Returns True when the read finishes without an exception; any exception is shown in a
    ''' message box and the function returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arPath As New ArrayList()
        Dim champs() As String ' Tableau pour le découpage de chaque ligne
        Dim blnStatus As Boolean = False ' vrai si la lecture a réussie

        Try
            ' tmp becomes Nothing when ReadLine reaches the end of the file, which ends the loop
            ' below.
            Dim tmp As String = ""

            ' Si aucun chemin alors on prend le fichier par défaut
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator passed in is overwritten, so lines are always split on the pipe
            ' character; the CType to Char uses that single character.
            sSeperator = "|"

            ' ouverture du fichier
            Dim eleves As New System.IO.StreamReader(sPath)
            ' The StreamReader is already open here, so a missing file throws before this check.
            ' The Catch then reports it and the function returns False with the list left empty.
            If System.IO.File.Exists(sPath) Then

                ' Mise en forme du listview
                ListView1.View = View.Details ' Active le mode "détaillé"
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' This local item1 hides the class field of the same name, so loading does not
                ' touch the row chosen for a round.
                Dim item1 As Windows.Forms.ListViewItem

                ' Boucle de lecture du fichier ligne par ligne
                Do
                    tmp = eleves.ReadLine

                    If tmp IsNot Nothing Then
                        ' Découpage de la ligne
                        champs = tmp.Split(CType(sSeperator, Char))

                        ' Each piece becomes one SubItem in order, so piece n of a line is
                        ' SubItems.Item(n) in the prompt code.
                        item1 = New Windows.Forms.ListViewItem(champs)
                        ' On ajoute l'item dans le listview
                        Me.ListView1.Items.Add(item1)

                    End If
                Loop Until tmp Is Nothing
                eleves.Close() ' Fermeture du pointeur
            End If

            ' This line is reached only after the read completes; an exception skips it and leaves
            ' the result False.
            blnStatus = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return blnStatus
    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The answer is copied into ReponseOk so that it is revealed when the player checks.
        ReponseOk.Text = Tampon.Text
        ' The two tests are complementary, so exactly one result panel appears. Both branches stop
        ' the timer and disable Reponse, so the answer cannot be edited after checking.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

        If Reponse.Text <> ReponseOk.Text Then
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
    ''' Repeats Load's row and layout selection on the list that is already loaded; any change to
    ''' the seven layouts must be made in both places to keep rounds consistent.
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
        ' Clearing both boxes removes the previous answer and guess before the new prompt appears.
        Reponse.Text = ""
        Reponse.Enabled = True
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = Me.ListView1.Items(i)
        k = Int(7 * (Rnd() + 0))
        If k = 0 Then
            Enonce.Text = item1.SubItems.Item(1).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(5).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 1 Then
            Enonce.Text = item1.SubItems.Item(5).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 2 Then
            Enonce.Text = item1.SubItems.Item(2).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 3 Then
            Enonce.Text = item1.SubItems.Item(4).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(6).Text & item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 4 Then
            Enonce.Text = item1.SubItems.Item(6).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(7).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 5 Then
            Enonce.Text = item1.SubItems.Item(7).Text & item1.SubItems.Item(3).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(6).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
        If k = 6 Then
            Enonce.Text = item1.SubItems.Item(3).Text & item1.SubItems.Item(7).Text & item1.SubItems.Item(0).Text & item1.SubItems.Item(2).Text & item1.SubItems.Item(5).Text & item1.SubItems.Item(1).Text & item1.SubItems.Item(4).Text & item1.SubItems.Item(6).Text
            Tampon.Text = item1.SubItems.Item(8).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Implicit conversion reads the text as a number, subtracts one and writes it back, so
        ' "180" becomes "179"; this needs Chrono to hold a number.
        Chrono.Text -= 1
        ' A timeout shows ImageRater and TempsFini but not TexteRater, which tells it apart from a
        ' wrong answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

End Class
