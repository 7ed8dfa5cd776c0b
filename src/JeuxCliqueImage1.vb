''' <summary>
''' Runs a timed picture quiz. Load fills ListView1 from a pipe-separated text file, then picks a
''' random row: its first field is the question, the next three are image paths and the fifth is a
''' sound path. Photo2 always shows the correct image, so clicking it adds a point, while Photo1 and
''' Photo3 each take one away. Every click, like Load and BtnSuivant, draws a new row and shuffles
''' the three vertical slots. Timer2 slides the pictures right, and Timer1 counts Chrono down from
''' chronometre; at zero both stop and BtnSuivant restarts a round. Load must run Fill_TreeView
''' first, because every other handler indexes ListView1.Items.
''' </summary>
Public Class JeuxCliqueImage1
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim arrangement, chronometre As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' chemin is never assigned in this class, so &amp; treats it as an empty string and this path
    ''' begins with "\SYVEBEX". Fill_TreeView falls back to it only when given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\CliqueMoi1.txt"

    Private Sub JeuxCliqueImage1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        'Appelle la fonction pour lire le fichier txt
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\CliqueMoi1.txt", "|") Then
            Me.Close()
            Return
        End If
        'Initialise les variables que nous allons utiliser au début
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Timer2.Start()
        ' chronometre keeps the starting count so BtnSuivant can restore it; assigning the Double
        ' to Text shows "120".
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"
        Randomize()
        'Compte le nombre de questions et les attibue une par une aléatoirement
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int(count * Rnd) is an index from 0 to count - 1: with
        ' 4 rows and Rnd at 0.9, 3.6 becomes 3. With no rows the index is 0 and Items(0) throws.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' Columns 1 to 3 of the row hold image file paths and column 4 a sound path. Photo2 always
        ' gets column 2, which the click handlers treat as the right answer.
        Photo1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = Image.FromFile("" & item1.SubItems(3).Text & "")
        Dim sp As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        ' Play starts the sound without waiting for it, so the layout below is set while it plays.
        sp.Play()
        'Choisis aléatoirement où placer les photos dans les cases
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 50)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 340)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 50)
        End If
        'Rend inactif le BTN Suivant
        BtnSuivant.Enabled = False
    End Sub

    'Programme qui lit le fichier txt et remplit la ListView
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Each line of the file becomes one ListViewItem, with the first field as its text and the
        ' rest as subitems. The field order in the file therefore sets the column indexes the
        ' handlers read.
        Dim stemp() As String
        Dim aItems As New ArrayList
        Dim bstatus As Boolean = False
        Dim sBuffer As String
        Try
            sBuffer = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator is always replaced by "|", so the sSeperator value passed in has no
            ' effect.
            sSeperator = "|"
            ' The StreamReader is opened before the Exists check, so a missing file throws here,
            ' goes to the Catch and returns False with the list unchanged. Load then closes the
            ' form.
            Dim sfile As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ' Details view with grid lines shows every column of each row.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop. An empty file leaves the list unchanged but still returns True.
                    sBuffer = sfile.ReadLine()
                    If Not sBuffer Is Nothing Then
                        stemp = sBuffer.Split(sSeperator)
                        Dim matiere As New ListViewItem(stemp)
                        ListView1.Items.Add(matiere)
                    End If
                Loop Until sBuffer Is Nothing
                sfile.Close()
            End If
            ' Reached only if nothing above threw, so True means the file was read.
            bstatus = True

        Catch ex As Exception

        End Try
        Return bstatus
    End Function

    'Programme quand l'élève clique sur la bonne photo
    Private Sub Photo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Photo2.Click
        ' Shows the success image and text and hides whatever a previous click or game over left
        ' visible.
        ImageTrouver.Visible = True
        TexteTrouver.Visible = True
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        'Ajouter 1 point
        Points.Text += 1
        Randomize()
        'Nouveau son et les 3 nouvelles photos avec possibilité d'erreur
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Photo1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = Image.FromFile("" & item1.SubItems(3).Text & "")
        Dim sp As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        sp.Play()
        'Choisis aléatoirement où placer les photos dans les cases
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 50)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 340)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 50)
        End If
    End Sub

    'Programme quand l'élève clique sur une mauvaise photo
    Private Sub Photo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Photo1.Click, Photo3.Click
        ' Photo1_Click also handles Photo3.Click, so both wrong pictures share this penalty path.
        ImageRater.Visible = True
        TexteRater.Visible = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        'Enlever 1 point
        Points.Text -= 1
        Randomize()
        'Nouveau son et les 3 nouvelles photos avec possibilité d'erreur
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Photo1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = Image.FromFile("" & item1.SubItems(3).Text & "")
        Dim sp As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        sp.Play()
        'Choisis aléatoirement où placer les photos dans les cases
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 50)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 340)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 50)
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves all three pictures one pixel right. Since they share the same x, checking
    ''' Photo1 alone tells when the column has passed x = 600.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'Met les images en mouvement
        Photo1.Left += 1
        Photo2.Left += 1
        Photo3.Left += 1
        'Replace les images à gauche quand hors vue
        If Photo1.Left > 600 Then
            ' The reset uses the fixed k = 1 layout rather than a new random one, so after each
            ' pass Photo2 is on top until the next click reshuffles.
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 50)
            Photo3.Location = New Point(12, 340)
        End If
    End Sub

    'Programme pour le chronomètre qui enlève 1 tous les 1 secondes
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back; starting from 120 it
        ' reaches 0 after 120 ticks.
        Chrono.Text -= 1
        'Qund il arrive à 0, on arrete le jeu
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Photo1.Enabled = False
            Photo2.Enabled = False
            Photo3.Enabled = False
            BtnSuivant.Enabled = True
            Question.Text = "Game Over, tu as " & Points.Text & " points"
        End If
    End Sub

    'Programme le clique sur le BTN Suivant
    ' - Remet les points dans leur état initial
    ' - Remet le chrono dans son état initial
    ' - Relance le chrono
    ' - Remet les images dans leur état initial
    ' - Rend les photos activables
    ' - Relance la musique
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Undoes the game-over state, then repeats the Load setup without reading the file again,
        ' so ListView1 keeps the rows loaded at start.
        Photo1.Enabled = True
        Photo2.Enabled = True
        Photo3.Enabled = True
        BtnSuivant.Enabled = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Timer2.Start()
        ' chronometre still holds 120 from Load, the only place it is set.
        Chrono.Text = chronometre
        Points.Text = "0"
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Photo1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = Image.FromFile("" & item1.SubItems(3).Text & "")
        Dim sp As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        sp.Play()
        'Choisis aléatoirement où placer les photos dans les cases
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 50)
            Photo3.Location = New Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 195)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 50)
            Photo2.Location = New Point(12, 340)
            Photo3.Location = New Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New Point(12, 340)
            Photo2.Location = New Point(12, 195)
            Photo3.Location = New Point(12, 50)
        End If
    End Sub

End Class
