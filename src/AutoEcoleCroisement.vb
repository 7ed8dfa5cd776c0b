' Runs a timed crossing exercise. On load it reads two pipe-separated lists into ListView1 and
' ListView2: one of image file paths and one of sound file paths. It then picks a random row from
' each to set the car images and start a looping sound. Timer2 moves the player car right and
' Voiture1 left on each tick, and picks new images when either car leaves the screen. Timer1
' counts Chrono down from 120 and stops everything at 0. The arrow keys nudge the player car, the
' replay button repeats the setup done in Load, and closing the form stops the sound.
Imports System.Security.Permissions
Imports System.IO
Public Class AutoEcoleCroisement

    ''' <summary>
    ''' Holds the one looping player. It is stopped before being replaced in BtnRejouer_Click and
    ''' when the form closes, so no earlier loop keeps playing.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    'aLEATOIRE
    Dim a As Double ' suite de nombre 1 à 100
    Dim b As Double
    Dim c As Double
    Dim d As Double
    Dim a1 As Double ' suite de nombre 1 à 100
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double
    Dim a2 As Double ' suite de nombre 1 à 100
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double
    Dim a3 As Double ' suite de nombre 1 à 100
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double
    Dim x As Double ' suite aléatoire 1 à 4
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double
    ''' <summary>
    ''' After each roll k is 0 or 1. In Timer2_Tick it selects which of v1 and v2 moves which car.
    ''' </summary>
    Dim k As Double


    'aléatoire question
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double

    Dim m As Double
    Dim n As Double
    Dim p As Double
    Dim m1 As Double
    Dim n1 As Double
    Dim p1 As Double

    Dim arrangement As Double
    Dim chronometre As Double

    Private i As Integer
    Private i1 As Integer

    ''' <summary>
    ''' Speeds in pixels per tick, set together with k.
    ''' </summary>
    Private v1 As Integer
    Private v2 As Integer

    'Variable d'espace
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' chemin is not assigned anywhere in this class, so these paths, like the literal ones passed
    ''' from Load, begin with the backslash. They are used only when Fill_TreeView or Fill_TreeView2
    ''' receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"
    Private Sub AutoEcoleCroisement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' If either list fails to load, the form closes before the timers or the sound start, so
        ' no random pick runs against an unfilled list.
        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub
        Timer1.Start()
        Timer2.Start()
        ' Chrono starts at 120 and Timer1 subtracts one per tick, so a round lasts 120 ticks.
        chronometre = 120
        Chrono.Text = chronometre

        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so Int(count * Rnd) is an index from 0 to count-1. For
        ' example, a count of 5 and Rnd 0.73 give Int(3.65) = 3. With an empty list the index is 0
        ' and the Items lookup throws.
        i = Int((i * Rnd()) + 0)
        item1 = ListView1.Items(i)
        ' Each image row needs at least four fields: columns 0 to 2 feed the three oncoming cars
        ' and column 3 feeds the player car. A shorter row makes SubItems throw.
        Voiture1.Image = Image.FromFile("" + item1.SubItems(0).Text + "")
        Voiture2.Image = Image.FromFile("" + item1.SubItems(1).Text + "")
        Voiture3.Image = Image.FromFile("" + item1.SubItems(2).Text + "")
        VoiturePrincipale1.Image = Image.FromFile("" + item1.SubItems(3).Text + "")

        i1 = ListView2.Items.Count
        i1 = Int((i1 * Rnd()) + 0)
        item2 = ListView2.Items(i1)
        ' Column 0 of the chosen sound row is the file path given to SoundPlayer.
        Son = New System.Media.SoundPlayer("" + item2.SubItems(0).Text + "")

        Son.PlayLooping()

        ' Int(2 * Rnd) yields 0 or 1.
        k = Int((2 * Rnd()) + 0)
        ' Both branches place the cars at the same start points and show only Voiture1. They
        ' differ only by swapping v1 and v2, and Timer2_Tick swaps them back, so in either case
        ' the player drifts 10 px and Voiture1 20 px per tick.
        If k = 0 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            v1 = 10
            v2 = 20
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False

        End If

        If k = 1 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            v1 = 20
            v2 = 10
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Each arrow key moves the player car 10 px. This adds to the rightward drift applied in
    ''' Timer2_Tick and does not replace it.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            VoiturePrincipale1.Top = VoiturePrincipale1.Top - 10
        ElseIf e.KeyCode = Keys.Down Then
            VoiturePrincipale1.Top = VoiturePrincipale1.Top + 10
        ElseIf e.KeyCode = Keys.Left Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left - 10
        ElseIf e.KeyCode = Keys.Right Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + 10
        End If
    End Sub
    ''' <summary>
    ''' Reads the file line by line and splits each line on the pipe into one ListViewItem whose
    ''' subitems are the fields. It returns True once the whole file has been read. Any exception is
    ''' shown in a message box and leaves the result False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim foundFiles As ArrayList = New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim StrOut As String = ""
            Dim lvi As ListViewItem
            Dim objIn As IO.StreamReader

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is forced to the pipe, whatever the caller passes.
            sSeperator = "|"
            ' If the file is missing, this throws before the Exists check. The Catch shows it,
            ' the list stays empty and the function returns False.
            objIn = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    StrOut = objIn.ReadLine()
                    If StrOut IsNot Nothing Then
                        ' Split receives a one-character string, which is used as the char
                        ' separator. An empty line gives a row with a single empty field.
                        sSplit = StrOut.Split(sSeperator)
                        lvi = New ListViewItem(sSplit)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until StrOut Is Nothing
                objIn.Close()
            End If
            bReturn = True
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Uses the same reading logic as Fill_TreeView, but fills ListView2 (the sound list) and falls
    ''' back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSplit() As String
        Dim foundFiles As ArrayList = New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim StrOut As String = ""
            Dim lvi As ListViewItem
            Dim objIn As IO.StreamReader

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            objIn = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    StrOut = objIn.ReadLine()
                    If StrOut IsNot Nothing Then
                        sSplit = StrOut.Split(sSeperator)
                        lvi = New ListViewItem(sSplit)
                        ListView2.Items.Add(lvi)
                    End If
                Loop Until StrOut Is Nothing
                objIn.Close()
            End If
            bReturn = True
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Moves the cars: with the speeds set by the last roll, the player car moves right 10 px and
    ''' Voiture1 left 20 px per tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If k = 0 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1
            Voiture1.Left = Voiture1.Left - v2
        End If

        If k = 1 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v2
            Voiture1.Left = Voiture1.Left - v1
        End If

        ' Voiture1 starts at x 965 and, at 20 px per tick, passes -110 after 54 ticks (965 - 20*54
        ' = -115). It then returns to the right edge with new images for the three oncoming cars.
        ' The player's image and the sound stay unchanged.
        If Voiture1.Left < -110 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)

            Randomize()
            i = ListView1.Items.Count
            i = Int((i * Rnd()) + 0)
            item1 = ListView1.Items(i)
            Voiture1.Image = Image.FromFile("" + item1.SubItems(0).Text + "")
            Voiture2.Image = Image.FromFile("" + item1.SubItems(1).Text + "")
            Voiture3.Image = Image.FromFile("" + item1.SubItems(2).Text + "")


            i1 = ListView2.Items.Count
            i1 = Int((i1 * Rnd()) + 0)
            item2 = ListView2.Items(i1)


            k = Int((2 * Rnd()) + 0)
            If k = 0 Then
                Voiture1.Location = New System.Drawing.Point(965, 230)
                v1 = 10
                v2 = 20
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If

            If k = 1 Then
                Voiture1.Location = New System.Drawing.Point(965, 230)
                v1 = 20
                v2 = 10
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If


        End If


        ' Without key presses, the player car goes from x 15 past 980 after 97 ticks (15 + 10*97 =
        ' 985). It is then sent back to x 15 with a new image row, including its own image from
        ' column 3, while Voiture1 keeps its current position.
        If VoiturePrincipale1.Left > 980 Then
            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            Randomize()
            i = ListView1.Items.Count
            i = Int((i * Rnd()) + 0)
            item1 = ListView1.Items(i)
            Voiture1.Image = Image.FromFile("" + item1.SubItems(0).Text + "")
            Voiture2.Image = Image.FromFile("" + item1.SubItems(1).Text + "")
            Voiture3.Image = Image.FromFile("" + item1.SubItems(2).Text + "")
            VoiturePrincipale1.Image = Image.FromFile("" + item1.SubItems(3).Text + "")

            i1 = ListView2.Items.Count
            i1 = Int((i1 * Rnd()) + 0)
            item2 = ListView2.Items(i1)


            k = Int((2 * Rnd()) + 0)

            If k = 0 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
                v1 = 10
                v2 = 20
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If

            If k = 1 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
                v1 = 20
                v2 = 10
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If


        End If


    End Sub


    ''' <summary>
    ''' Chrono.Text is converted to a number for the subtraction and back to text. At 0 both timers
    ''' stop, the closing message appears and the sound stops, so the cars stay frozen until the
    ''' replay button is used.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()

        End If

    End Sub

    ''' <summary>
    ''' Repeats the setup done in Load: restarts both timers, resets Chrono to 120, picks new image
    ''' and sound rows and rolls k again.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        'On réinitialise
        Timer1.Start()
        Timer2.Start()
        chronometre = 120

        Chrono.Text = chronometre

        Randomize()
        i = ListView1.Items.Count
        i = Int((i * Rnd()) + 0)
        item1 = ListView1.Items(i)
        Voiture1.Image = Image.FromFile("" + item1.SubItems(0).Text + "")
        Voiture2.Image = Image.FromFile("" + item1.SubItems(1).Text + "")
        Voiture3.Image = Image.FromFile("" + item1.SubItems(2).Text + "")
        VoiturePrincipale1.Image = Image.FromFile("" + item1.SubItems(3).Text + "")

        i1 = ListView2.Items.Count
        i1 = Int((i1 * Rnd()) + 0)
        item2 = ListView2.Items(i1)
        ' Stopping the current player first keeps two loops from playing at once.
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" + item2.SubItems(0).Text + "")
        Son.PlayLooping()

        k = Int((2 * Rnd()) + 0)
        If k = 0 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            v1 = 10
            v2 = 20
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If

        If k = 1 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            v1 = 20
            v2 = 10
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Stops the looping sound so it does not keep playing after the form is gone.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub
End Class
