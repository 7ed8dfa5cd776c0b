' Runs a timed crossroads animation in which four car pictures cross the form from each side while
' two three-phase traffic lights, one per road, decide when they stop. On load, two pipe-separated
' files fill ListView1 with rows of four image paths, one per travel direction, and ListView2 with
' sound paths. A random row of each supplies the car images and a looping sound. Timer2 moves the
' cars and recycles any that leave the screen, then lets the countdowns shown in the Temps labels
' overwrite their speeds. Six phase timers hand off to one another in two rings, and Timer1 counts
' Chrono down to stop the cars and the sound.
Imports System.IO
Imports System.IO.StreamReader
Public Class AutoEcoleIntersection1
    ''' <summary>
    ''' Shared by Load, Timer1_Tick and the FormClosing handler; it stays Nothing if Load exits
    ''' before a sound is chosen, which is why both stop calls test for it.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz As Double
    ''' <summary>
    ''' k is rerolled to 0 or 1 at each car respawn, so it holds the last roll, not one choice for
    ''' the whole game.
    ''' </summary>
    Dim k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1, arrangement, chronometre As Double
    ''' <summary>
    ''' v1 to v4 are the pixel steps per Timer2 tick of the right-moving, left-moving, downward and
    ''' upward cars; i and i1 hold random row indexes into ListView1 and ListView2.
    ''' </summary>
    Dim i, i1, v1, v2, v3, v4, t1 As Integer
    Dim chemin As String
    Dim item1, item2 As ListViewItem
    ''' <summary>
    ''' chemin is never assigned here, so the path begins at "\SYVEBEX" on the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture2.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"


    Private Sub AutoEcoleIntersection1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = My.Application.Info.AssemblyName
        ' A False return comes from any exception while reading and closes the form before timers
        ' or images are touched.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture2.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub
        Timer1.Start()
        Timer2.Start()
        ' Timer1_Tick subtracts one from this label per tick, so the game lasts 120 of its ticks.
        chronometre = 120
        Chrono.Text = chronometre
        Randomize()
        i = ListView1.Items.Count
        ' Rnd is in [0,1), so this gives a row index from 0 to Count-1; with 5 rows and Rnd =
        ' 0.73, Int(3.65) = 3. An empty list makes the index 0, and Items.Item(0) then throws.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        ' ListViewItem puts the first field in Text, which is also SubItems(0), so columns 0 to 3
        ' of the row feed the left-moving, downward, upward and right-moving cars; each row needs
        ' at least four fields.
        VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(0).Text & "")
        VoitureVHB1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
        VoitureVBH1.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
        VoitureHGD1.Image = Image.FromFile("" & item1.SubItems(3).Text & "")
        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items.Item(i1)
        ' PlayLooping keeps repeating until Stop, which Timer1_Tick and FormClosing call.
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()
        ' k = 0 makes the right-moving and downward cars slow (10) and the other two fast (20); k
        ' = 1 swaps them, and the start points are the same either way.
        k = Int(2 * (Rnd() + 0))
        d = 500
        d1 = 500
        If k = 0 Then
            VoitureHDG1.Location = New Point(965, 230)
            VoitureHGD1.Location = New Point(15, 340)
            VoitureVHB1.Location = New Point(455, -20)
            VoitureVBH1.Location = New Point(580, 650)
            v1 = 10
            v2 = 20
            v3 = 10
            v4 = 20
        End If
        If k = 1 Then
            VoitureHDG1.Location = New Point(965, 230)
            VoitureHGD1.Location = New Point(15, 340)
            VoitureVHB1.Location = New Point(455, -20)
            VoitureVBH1.Location = New Point(580, 650)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10
        End If
        ' Rnd stays below 1, so Int(1 * Rnd) is 0 and this block runs on every load, starting the
        ' horizontal ring at red and the vertical ring at green.
        t1 = Int(1 * (Rnd() + 0))
        If t1 = 0 Then
            FRHGD.BringToFront()
            FRHDG.BringToFront()
            FVVHB.BringToFront()
            FVVBH.BringToFront()
            TimerRH.Start()
            TimerVV.Start()
        End If
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            ' Each arrow key nudges the right-moving car by 10 pixels; Timer2 keeps adding v1
            ' afterwards, so a manual move past x 385 or 980 triggers the continue rule or respawn
            ' as usual.
            VoitureHGD1.Top = VoitureHGD1.Top - 10
        ElseIf e.KeyCode = Keys.Down Then
            VoitureHGD1.Top = VoitureHGD1.Top + 10
        ElseIf e.KeyCode = Keys.Left Then

            VoitureHGD1.Left = VoitureHGD1.Left - 10
        ElseIf e.KeyCode = Keys.Right Then

            VoitureHGD1.Left = VoitureHGD1.Left + 10
        End If
    End Sub

    'remplir un listyview 
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim dSubNd As ArrayList = New ArrayList
        Dim bSuccess As Boolean = False
        Dim sValues As String()
        Dim myRow As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try
            sLine = ""
            'Initialize the reader
            If Len(sPath) = 0 Then
                ' Only reached when an empty path is passed; Load always passes the full path.
                sPath = textfile1
            End If
            ' Whatever separator the caller gives is replaced by a pipe.
            sSeperator = "|"
            ' The reader is created before the File.Exists test, so a missing file throws here and
            ' the Catch returns False.
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                'this is to define that listview as a detail  
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file; each line becomes one row
                ' with its pipe-separated fields as columns, and a blank line still adds a row
                ' with one empty field.
                Do
                    ' Read a line in.
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        sValues = sLine.Split(sSeperator)
                        'declare row as a new listview item to fill
                        myRow = New ListViewItem(sValues)
                        ListView1.Items.Add(myRow)
                    End If
                Loop While Not sLine Is Nothing

                objReader.Close()
            End If
            ' Reached only when no exception occurred, including when File.Exists was false and
            ' nothing was read.
            bSuccess = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bSuccess
    End Function


    'remplir un listview2 
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim dSubNd As ArrayList = New ArrayList
        Dim bSuccess As Boolean = False
        Dim sValues As String()
        Dim myRow As ListViewItem
        Dim objReader As StreamReader
        Dim sLine As String
        Try
            sLine = ""
            'Initialize the reader
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                'this is to define that listview as a detail  
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    ' Read a line in.
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        sValues = sLine.Split(sSeperator)
                        'declare row as a new listview item to fill
                        myRow = New ListViewItem(sValues)
                        ListView2.Items.Add(myRow)
                    End If
                Loop While Not sLine Is Nothing


                objReader.Close()

            End If
            bSuccess = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return bSuccess
    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Both k branches move the cars identically, so rerolling k below does not change
        ' movement; the right-moving and downward cars add their step and the other two subtract
        ' it.
        If k = 0 Then
            VoitureHGD1.Left = VoitureHGD1.Left + v1
            VoitureHDG1.Left = VoitureHDG1.Left - v2
            VoitureVHB1.Top = VoitureVHB1.Top + v3
            VoitureVBH1.Top = VoitureVBH1.Top - v4
        End If
        If k = 1 Then
            VoitureHGD1.Left = VoitureHGD1.Left + v1
            VoitureHDG1.Left = VoitureHDG1.Left - v2
            VoitureVHB1.Top = VoitureVHB1.Top + v3
            VoitureVBH1.Top = VoitureVBH1.Top - v4
        End If

        'changer les images
        If VoitureHDG1.Left < -110 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(0).Text & "")
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items.Item(i1)
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoitureHDG1.Location = New Point(965, 230)
                v2 = 10

            End If
            If k = 1 Then
                VoitureHDG1.Location = New Point(965, 230)
                v2 = 20
            End If

        End If
        If VoitureVHB1.Top > 650 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            VoitureVHB1.Image = Image.FromFile("" & item1.SubItems(1).Text & "")
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items.Item(i1)
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoitureVHB1.Location = New Point(455, -20)
                v3 = 20
            End If
            If k = 1 Then
                VoitureVHB1.Location = New Point(455, -20)
                v3 = 10
            End If

        End If

        If VoitureHGD1.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            VoitureHGD1.Image = Image.FromFile("" & item1.SubItems(3).Text & "")

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoitureHGD1.Location = New Point(15, 340)
                v1 = 10
            End If
            If k = 1 Then
                VoitureHGD1.Location = New Point(15, 340)
                v1 = 20
            End If

        End If

        If VoitureVBH1.Top < -20 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            VoitureVBH1.Image = Image.FromFile("" & item1.SubItems(2).Text & "")
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoitureVBH1.Location = New Point(580, 650)
                v4 = 10
            End If
            If k = 1 Then
                VoitureVBH1.Location = New Point(580, 650)
                v4 = 20
            End If
        End If
        '######feux####################################################
        '#######feux horizontal vers la  gauche##########
        If TempsRH.Text > 0 And TempsRH.Text < 15 And EffetFG.Location.X - VoitureHGD1.Location.X < 130 Then
            ' v1 stays 0 over later ticks until the green phase or the x > 385 rule sets it back
            ' to 20.
            v1 = 0

        End If
        If TempsJH.Text > 0 And TempsJH.Text < 3 And EffetFG.Location.X - VoitureHGD1.Location.X < 130 Then
            v1 = 0

        End If
        ' During horizontal green the car moves at 20 wherever it is, overriding both stop rules
        ' and a respawned step of 10.
        If TempsVH.Text > 0 And TempsVH.Text < 15 Then
            v1 = 20

        End If

        ' Past x 385 this last rule sets 20 whatever the light, so a car already in the crossing
        ' keeps moving.
        If VoitureHGD1.Location.X > 385 Then
            'la voiture continue
            v1 = 20

        End If
        '#######feux horizontal vers la  droite##########
        If TempsRH.Text > 0 And TempsRH.Text < 15 And VoitureHDG1.Location.X - EffetFD.Location.X < 20 Then
            v2 = 0

        End If
        If TempsJH.Text > 0 And TempsJH.Text < 3 And VoitureHDG1.Location.X - EffetFD.Location.X < 20 Then
            v2 = 0

        End If
        If TempsVH.Text > 0 And TempsVH.Text < 15 Then
            v2 = 20

        End If

        If VoitureHDG1.Location.X < 730 Then
            'la voiture continue
            v2 = 20

        End If
        '#######feux vertical vers le bas##########
        If TempsVV.Text > 0 And TempsVV.Text < 15 Then
            v3 = 20

        End If
        If TempsJV.Text > 0 And TempsJV.Text < 3 Then
            v3 = 0

        End If
        If TempsRV.Text > 0 And TempsRV.Text < 15 And EffetFH.Location.Y - VoitureVHB1.Location.Y < 100 Then
            v3 = 0

        End If
        If VoitureVHB1.Location.Y > 165 Then
            'la voiture continue
            v3 = 20
        End If
        '#######feux vertical vers le haut##########
        If TempsVV.Text > 0 And TempsVV.Text < 15 Then
            v4 = 20

        End If
        If TempsJV.Text > 0 And TempsJV.Text < 3 Then
            v4 = 0

        End If
        If TempsRV.Text > 0 And TempsRV.Text < 15 And VoitureVBH1.Location.Y - EffetFB.Location.Y < 20 Then
            v4 = 0
        End If
        ' An upward car above y 470 keeps 20 whatever the light.
        If VoitureVBH1.Location.Y < 470 Then
            'la voiture continue
            v4 = 20

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is converted to a number, decremented and stored back as text.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Only the clock and the car timer stop; the six light timers keep cycling after the
            ' end message.
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub

    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        ' The new instance runs its own Load, rereading both files and making fresh random picks;
        ' closing this one stops its sound through FormClosing.
        Dim fiche As New AutoEcoleIntersection1
        Me.Close()
        fiche.Show()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The looping sound would otherwise keep playing after the form closes.
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    ''' <summary>
    ''' Each phase tick lowers its label, and at zero the timer stops, starts the next phase, swaps
    ''' which light pictures are in front and resets its label. Horizontal runs red 15, yellow 3,
    ''' green 15, then red again.
    ''' </summary>
    Private Sub TimerRH_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRH.Tick
        TempsRH.Text -= 1
        If TempsRH.Text = 0 Then
            TimerRH.Stop()
            TimerJH.Start()
            FRHGD.SendToBack()
            FJHGD.BringToFront()
            FRHDG.SendToBack()
            FJHDG.BringToFront()
            ' Reset after the hand-off so the label reads 15 while idle, outside the bounds Timer2
            ' tests.
            TempsRH.Text = 15
        End If
    End Sub

    Private Sub TimerJH_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerJH.Tick
        TempsJH.Text -= 1
        If TempsJH.Text = 0 Then
            TimerJH.Stop()
            TimerVH.Start()
            FJHGD.SendToBack()
            FVHGD.BringToFront()
            FJHDG.SendToBack()
            FVHDG.BringToFront()
            ' Reset to the yellow length so the next horizontal yellow lasts 3 ticks.
            TempsJH.Text = 3
        End If
    End Sub

    Private Sub TimerVH_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVH.Tick
        TempsVH.Text -= 1
        If TempsVH.Text = 0 Then
            TimerVH.Stop()
            TimerRH.Start()
            FVHGD.SendToBack()
            FRHGD.BringToFront()
            FVHDG.SendToBack()
            FRHDG.BringToFront()
            TempsVH.Text = 15
        End If
    End Sub

    ''' <summary>
    ''' Vertical ring: green 15, red 15, yellow 3, back to green; started with TimerRH in Load, it
    ''' shows green while the horizontal ring shows red.
    ''' </summary>
    Private Sub TimerVV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVV.Tick
        TempsVV.Text -= 1
        If TempsVV.Text = 0 Then
            TimerVV.Stop()
            TimerRV.Start()
            FVVHB.SendToBack()
            FRVHB.BringToFront()
            FVVBH.SendToBack()
            FRVBH.BringToFront()
            TempsVV.Text = 15
        End If
    End Sub

    Private Sub TimerRV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRV.Tick
        TempsRV.Text -= 1
        If TempsRV.Text = 0 Then
            TimerRV.Stop()
            TimerJV.Start()
            FRVHB.SendToBack()
            FJVHB.BringToFront()
            FRVBH.SendToBack()
            FJVBH.BringToFront()
            TempsRV.Text = 15
        End If
    End Sub

    ''' <summary>
    ''' Ending yellow restarts TimerVV, closing the vertical ring.
    ''' </summary>
    Private Sub TimerJV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerJV.Tick
        TempsJV.Text -= 1
        If TempsJV.Text = 0 Then
            TimerJV.Stop()
            TimerVV.Start()
            FJVHB.SendToBack()
            FVVHB.BringToFront()
            FJVBH.SendToBack()
            FVVBH.BringToFront()
            TempsJV.Text = 3
        End If
    End Sub
End Class
