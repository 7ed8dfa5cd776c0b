' Runs a timed crossroads exercise in which up to four car pictures cross an intersection in one
' of eight randomly chosen scenarios. On load it reads five pipe-separated lists into ListView1 to
' ListView5, one per car direction plus one of sounds. It then picks a random row from each list
' for the car images and a looping sound, and picks the scenario index k, which sets the cars'
' visibility, route captions and yield signs. Lancer_Click or the arrow keys start the movement
' timers TimerGD, TimerHB, TimerDG and TimerBH. Each tick moves one car 20 pixels, swaps in a
' turned image past a threshold and, in some scenarios, starts another car's timer or waits on
' another car's position, which is how the cars keep their order. Timer1 counts down from 120 and
' ends the round.
Imports System.IO

Public Class AutoEcoleIntersection3
    ''' <summary>
    ''' Plays the sound file picked from ListView5 in a loop; it is stopped when the countdown
    ''' reaches zero and when the form closes.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    ''' <summary>
    ''' k is the scenario index 0 to 7 picked in Load; every timer handler and Lancer_Click branches
    ''' on it. chronometre seeds the countdown shown in Chrono.
    ''' </summary>
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement, chronometre As Double
    ''' <summary>
    ''' i and i1 hold the random row indices used in Load to pick one row from each ListView.
    ''' </summary>
    Dim i, i1, v1, v2, v3, v4, t1 As Integer
    Dim chemin As String
    ''' <summary>
    ''' The rows picked in Load; column 0 holds the car's starting image path, and columns 1 and 2
    ''' hold the images swapped in when the car turns. item1 serves VoitureHDG1, item2 VoitureVHB1,
    ''' item3 VoitureVBH1, item4 VoitureHGD1, and item5 gives the sound path.
    ''' </summary>
    Dim item1, item2, item3, item4, item5 As ListViewItem
    ''' <summary>
    ''' These fallback paths are built when the form is constructed, from chemin as it stands at
    ''' that moment. Each Fill_TreeView function uses its own one only when it is handed an empty
    ''' path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureDG.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureHB.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureBH.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureGD.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"
    ''' <summary>
    ''' The order matters: the five lists must be filled before any random row is read from them,
    ''' and k must be set before Lancer_Click or any timer runs, because every branch depends on it.
    ''' </summary>
    Private Sub AutoEcoleIntersection3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' If a list fails to load, the form is closed and Exit Sub skips the rest of the setup, so
        ' no random pick runs against a list that was never filled.
        If Not Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureDG.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureHB.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureBH.txt", "|") Then Me.Close() : Exit Sub

        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureGD.txt", "|") Then Me.Close() : Exit Sub

        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub

        ' The countdown starts at 120 Timer1 ticks. Timer1_Tick decrements the number shown in
        ' Chrono, not this field.
        chronometre = 120
        Chrono.Text = chronometre
        Timer1.Start()
        ' Randomize seeds Rnd from the system timer, so each new form (including one opened by
        ' BtnRejouer) draws different cars, sound and scenario.
        Randomize()

        i = ListView1.Items.Count
        ' Int(count * Rnd) gives a row index from 0 to count minus 1, because Rnd is below 1. For
        ' example, with 4 rows and Rnd = 0.73 the result is Int(2.92) = 2. With 0 rows the index
        ' is 0, and Items.Item(0) throws, which Load does not catch.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        '*****************************************
        i = ListView2.Items.Count
        i = Int(i * (Rnd() + 0))
        item2 = ListView2.Items.Item(i)

        '*****************************************
        i = ListView3.Items.Count
        i = Int(i * (Rnd() + 0))
        item3 = ListView3.Items.Item(i)
        '*****************************************
        i = ListView4.Items.Count
        i = Int(i * (Rnd() + 0))
        item4 = ListView4.Items.Item(i)
        '*****************************************
        VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(0).Text & "")
        VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(0).Text & "")
        VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(0).Text & "")
        VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(0).Text & "")

        '*****************************************

        i1 = ListView5.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item5 = ListView5.Items.Item(i1)

        ' The path in column 0 is passed to SoundPlayer. PlayLooping then repeats it until Stop is
        ' called.
        Son = New System.Media.SoundPlayer("" & item5.SubItems(0).Text & "")
        Son.PlayLooping()
        ' Int(8 * Rnd) yields 0 to 7, one per If block below. For example, Rnd = 0.6 gives
        ' Int(4.8) = 4.
        k = Int(8 * (Rnd() + 0))
        ' All eight blocks set the same start positions (left car at 270,340; right car at
        ' 740,230; top car at 454,85; bottom car at 579,470) and the same v1 to v4. They differ
        ' only in which cars are visible, the route captions and the yield signs. Only one block
        ' runs because k holds a single value.
        If k = 0 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            ' For k 0 to 4 the right-hand car is hidden and Trajet4 is not set, so it keeps
            ' whatever text it already had.
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If
        If k = 1 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If
        If k = 2 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va à sa droite."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If
        If k = 3 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa droite."
            Trajet2.Text = "La voiture de gauche va à sa droite."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If
        If k = 4 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            ' Scenarios 4 and 5 are the only ones that hide the first yield sign.
            CedezPassage1.Visible = False
            CedezPassage2.Visible = True
        End If
        If k = 5 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            ' From k = 5 on, the right-hand car is shown and gets its own caption in Trajet4;
            ' TimerDG moves it only for k 5, 6 and 7.
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            Trajet4.Text = "La voiture de droite va tout droit."
            CedezPassage1.Visible = False
            CedezPassage2.Visible = True
        End If
        If k = 6 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            Trajet4.Text = "La voiture de droite va sa gauche."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If
        If k = 7 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            ' Scenario 7 describes every car with the one caption, so the other three caption
            ' labels are set to a single space.
            Trajet1.Text = "Chaque voiture va à sa droite."
            Trajet2.Text = " "
            Trajet3.Text = " "
            Trajet4.Text = " "
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If

    End Sub

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************  

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads the file line by line into ListView1, one row per line. Each '|'-separated field
        ' becomes one column, so column 0 is the start image path and later columns are the turn
        ' images. Returns True only when no exception occurred.
        Dim col As New ArrayList
        Dim bAns As Boolean = False
        Try
            Dim itm As ListViewItem
            Dim line As String = ""
            Dim split() As String
            ' An empty path falls back to the textfile1 field; the Optional default applies only
            ' when the caller omits the argument, and Load always passes one.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator the caller passes is overwritten, so every line is split on '|'.
            sSeperator = "|"
            ' StreamReader opens the file before File.Exists is checked, so a missing file throws
            ' here. The Catch shows it, the list stays empty and the function returns False.
            ' Load then closes the form.
            Dim sr As New System.IO.StreamReader(sPath)
            ' This check runs after the reader has already opened the file.
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file. The inner If keeps that final Nothing
                ' from being split, and the loop condition then ends the loop. An empty file
                ' leaves the list with no rows but still returns True.
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        ' A line with no '|' gives a one-element array, which is a row with only
                        ' column 0. Code that later reads SubItems(1) or SubItems(2) from such a
                        ' row throws.
                        split = line.Split(sSeperator)
                        itm = New ListViewItem(split)
                        ListView1.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            ' Reached only if opening and reading finished without throwing.
            bAns = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************    
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim col As New ArrayList
        Dim bAns As Boolean = False
        Try
            Dim itm As ListViewItem
            Dim line As String = ""
            Dim split() As String
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        split = line.Split(sSeperator)
                        itm = New ListViewItem(split)
                        ListView2.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            bAns = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************    
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim col As New ArrayList
        Dim bAns As Boolean = False
        Try
            Dim itm As ListViewItem
            Dim line As String = ""
            Dim split() As String
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        split = line.Split(sSeperator)
                        itm = New ListViewItem(split)
                        ListView3.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            bAns = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function
    '*******************************************************************************
    '*******************************************************************************
    '******************************************************************************* 
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim col As New ArrayList
        Dim bAns As Boolean = False
        Try
            Dim itm As ListViewItem
            Dim line As String = ""
            Dim split() As String
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        split = line.Split(sSeperator)
                        itm = New ListViewItem(split)
                        ListView4.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            bAns = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function
    '*******************************************************************************
    '*******************************************************************************
    '******************************************************************************* 

    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim col As New ArrayList
        Dim bAns As Boolean = False
        Try
            Dim itm As ListViewItem
            Dim line As String = ""
            Dim split() As String
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        split = line.Split(sSeperator)
                        itm = New ListViewItem(split)
                        ListView5.Items.Add(itm)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            bAns = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function
    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number, decremented and stored back as text. For
        ' example, "120" becomes "119".
        Chrono.Text -= 1
        ' The text is compared numerically with 0. Only Timer1 and TimerGD are stopped here;
        ' TimerHB, TimerDG and TimerBH keep running if they were started.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TimerGD.Stop()
            Trajet1.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub
    ''' <summary>
    ''' The new form is created before this one closes. Closing raises FormClosing, which stops the
    ''' sound, and the new form's Load then repicks the images, sound and scenario.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        Dim a As New AutoEcoleIntersection3()
        Close()
        a.Show()
    End Sub
    ''' <summary>
    ''' Stops the looping sound whenever the form closes, including through BtnRejouer, so it does
    ''' not keep playing after the form is gone.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    '*******************************************************************************

    '******************************************************************************* 
    '*******************************************************************************
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each arrow key starts the timer for the car moving in that direction, without regard to
        ' k or to Lancer. Starting a timer that is already running has no further effect.
        If e.KeyCode = Keys.Up Then
            TimerBH.Start()
        ElseIf e.KeyCode = Keys.Down Then
            TimerHB.Start()
        ElseIf e.KeyCode = Keys.Left Then
            TimerDG.Start()
        ElseIf e.KeyCode = Keys.Right Then
            TimerGD.Start()
        End If
    End Sub

    ''' <summary>
    ''' Moves the left-hand car 20 pixels right per tick. In turning scenarios, once it passes x =
    ''' 440 (turn down, column 1 image) or x = 565 (turn up, column 2 image), it moves vertically
    ''' instead and usually starts TimerHB so the top car goes next.
    ''' </summary>
    Private Sub TimerGD_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerGD.Tick
        '*************************************************************
        If k = 0 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left += 20
        ElseIf k = 0 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left += 20
            TimerHB.Start()
        End If
        '*************************************************************
        If k = 1 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left += 20
        ElseIf k = 1 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left += 20
            TimerHB.Start()
            TimerBH.Start()
        End If
        '*************************************************************

        '*************************************************************
        If k = 2 Then
            ' For a right turn, 270 + 20n runs 430 then 450, so the car stops moving across at
            ' 450. From then on only the second If applies: the turned image is reloaded and the
            ' car moves down 20 each tick.
            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(1).Text & "")
                VoitureHGD1.Top += 20
                TimerHB.Start()
            End If
        End If
        '*************************************************************

        '*************************************************************
        If k = 3 Then
            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(1).Text & "")
                VoitureHGD1.Top += 20
                TimerHB.Start()
            End If
        End If

        '*************************************************************

        '*************************************************************
        If k = 4 Then
            ' For a left turn the car runs across to 570, the first value past 565, then uses the
            ' column 2 image and moves up.
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 565 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(2).Text & "")
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If
        End If
        '*************************************************************

        '*************************************************************
        If k = 5 Then
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 565 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(2).Text & "")
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If
        End If
        '*************************************************************

        '*************************************************************
        If k = 6 Then
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 565 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(2).Text & "")
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If
        End If
        '*************************************************************

        '*************************************************************
        If k = 7 Then
            ' Scenario 7 turns right like scenarios 2 and 3 but starts no other timer;
            ' Lancer_Click has already started all four.
            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                VoitureHGD1.Image = Image.FromFile("" & item4.SubItems(1).Text & "")
                VoitureHGD1.Top += 20

            End If
        End If
        '*************************************************************
    End Sub

    ''' <summary>
    ''' Moves the top car down. In scenarios 3 to 7 it advances only while the left car's Left is
    ''' within a set range, so its progress is tied to TimerGD. Once it passes a set depth it snaps
    ''' to a lane and drives left or right.
    ''' </summary>
    Private Sub TimerHB_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerHB.Tick
        '*************************************************************
        If k = 0 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 0 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
            TimerBH.Start()
        End If
        '*************************************************************
        If k = 1 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 1 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
        End If

        '*************************************************************

        '*************************************************************
        If k = 2 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 2 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
        End If
        '*************************************************************

        '*************************************************************
        '*************************************************************
        If k = 3 Then
            ' The top car descends only while the left car is strictly between 270 and 440, that
            ' is, after the left car's first move and before its right turn. If the left car
            ' leaves that range first, the top car stops.
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVHB1.Top += 20
            End If
            ' 85 + 20 × 7 = 225, the first Top past 220. The car is then pinned at 230, takes its
            ' column 1 image and moves left; the pin keeps this branch true on every later tick.
            If VoitureVHB1.Top > 220 Then
                VoitureVHB1.Top = 230
                VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(1).Text & "")
                VoitureVHB1.Left -= 20
            End If
        End If
        '*************************************************************
        '*************************************************************
        If k = 4 Then
            ' Here the top car waits until the left car's Left is between 445 and 580 (the values
            ' 450 to 570), which is its stretch before it turns up at 570.
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            ' 85 + 20 × 13 = 345 is the first Top past 330. The car is pinned at 340, turns using
            ' column 2 and moves right, and TimerBH is started so the bottom car can follow.
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340
                VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(2).Text & "")
                VoitureVHB1.Left += 20
                TimerBH.Start()
            End If
        End If

        '*************************************************************
        If k = 5 Then
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            ' Same turn as scenario 4, but it hands over to TimerDG so the right-hand car goes
            ' next.
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340
                VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(2).Text & "")
                VoitureVHB1.Left += 20
                TimerDG.Start()
            End If
        End If

        '*************************************************************

        '*************************************************************
        If k = 6 Then
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340
                VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(2).Text & "")
                VoitureVHB1.Left += 20
                TimerDG.Start()
            End If
        End If
        '*************************************************************

        '*************************************************************
        If k = 7 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 220 Then
                VoitureVHB1.Top = 230
                VoitureVHB1.Image = Image.FromFile("" & item2.SubItems(1).Text & "")
                VoitureVHB1.Left -= 20
            End If
        End If
        '*************************************************************
    End Sub

    Private Sub TimerDG_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDG.Tick
        '*************************************************************
        '*************************************************************
        If k = 5 And VoitureHDG1.Left < 565 Then
            VoitureHDG1.Left -= 20
        ElseIf k = 5 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left -= 20
            TimerBH.Start()
        End If
        '*************************************************************
        '*************************************************************

        '*************************************************************
        If k = 6 Then
            ' From 740 the car moves to 460 and then 440. The decrement and the check below run in
            ' the same tick, so at 440 it immediately takes the column 1 image and then moves
            ' down, starting TimerBH each tick.
            If VoitureHDG1.Left > 454 Then
                VoitureHDG1.Left -= 20
            End If
            If VoitureHDG1.Left < 454 Then
                VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
                VoitureHDG1.Top += 20
                TimerBH.Start()
            End If
        End If
        '*************************************************************
        '*************************************************************
        If k = 7 Then
            If VoitureHDG1.Left > 580 Then
                VoitureHDG1.Left -= 20
            End If
            ' The car drives from 740 to 580 by the step above. Once there it stays at 580,
            ' takes the column 2 image and heads up.
            If VoitureHDG1.Left <= 580 Then
                VoitureHDG1.Left = 580
                VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
                VoitureHDG1.Top -= 20
            End If
        End If
        '*************************************************************
    End Sub
    ''' <summary>
    ''' Moves the bottom car up. In scenarios 1 to 3 and 7 it moves only while the left car is
    ''' within a range. In scenarios 4 to 6 it waits until the top car has moved right past x = 730,
    ''' so it goes after that car.
    ''' </summary>
    Private Sub TimerBH_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBH.Tick
        '*************************************************************
        If k = 0 Then
            ' 470 − 20 × 8 = 310 is the first Top below 322. The car is pinned at 233, takes its
            ' column 1 image and moves left on every later tick, because 233 keeps the first If
            ' false and the second true.
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(1).Text & "")
                VoitureVBH1.Left -= 20
            End If
        End If
        '*************************************************************
        '*************************************************************
        If k = 1 Then

            ' The bottom car climbs only while the left car is strictly between 680 and 850, that
            ' is, after the left car has gone through the crossing.
            If VoitureHGD1.Left > 680 And VoitureHGD1.Left < 850 Then
                VoitureVBH1.Top -= 20
            End If
            ' 470 − 20 × 7 = 330 is the first Top below 350. The car is pinned at 340, turns with
            ' column 2 and moves right on every later tick.
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(2).Text & "")
                VoitureVBH1.Left += 20
            End If
        End If
        If k = 2 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(2).Text & "")
                VoitureVBH1.Left += 20
            End If
        End If
        If k = 3 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(2).Text & "")
                VoitureVBH1.Left += 20
            End If
        End If
        ' The top car in scenario 4 starts at x = 454 and moves 20 right per tick after its turn;
        ' 454 + 20 × 14 = 734 is the first value past 730, so only then does the bottom car start
        ' climbing.
        If k = 4 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(1).Text & "")
                VoitureVBH1.Left -= 20
            End If
        End If

        If k = 5 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(1).Text & "")
                VoitureVBH1.Left -= 20
            End If
        End If

        If k = 6 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(1).Text & "")
                VoitureVBH1.Left -= 20
            End If
        End If


        ' Scenario 7 uses the same rule as scenarios 2 and 3: the car climbs while the left car is
        ' between 270 and 440, then turns right at 340.
        If k = 7 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                VoitureVBH1.Image = Image.FromFile("" & item3.SubItems(2).Text & "")
                VoitureVBH1.Left += 20
            End If
        End If
    End Sub
    '*******************************************************************************

    Private Sub Lancer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lancer.Click
        ' Lancer starts only the timers that begin each scenario. The others are started later
        ' from inside the tick handlers, which gives each scenario its order of movement.
        If k = 0 Then
            TimerGD.Start()
        End If
        If k = 1 Then
            TimerGD.Start()
        End If
        If k = 2 Then
            TimerGD.Start()
            TimerBH.Start()
        End If
        If k = 3 Then
            TimerGD.Start()
            TimerHB.Start()
            TimerBH.Start()
        End If
        If k = 4 Then
            TimerGD.Start()
        End If
        If k = 5 Then
            TimerGD.Start()
        End If
        If k = 6 Then
            TimerGD.Start()
        End If
        ' In scenario 7 every car turns right without waiting on another, so all four timers start
        ' together and none of their handlers starts another timer for this k.
        If k = 7 Then
            TimerGD.Start()
            TimerDG.Start()
            TimerHB.Start()
            TimerBH.Start()

        End If
    End Sub

End Class
