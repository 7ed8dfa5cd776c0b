' A two-lane dodging game runs on a Windows form. At load it reads two pipe-separated text files
' into two list views: one holds rows of car image paths, the other holds rows of sound paths. A
' random row from each sets the car pictures and starts looping background audio. Timer1 counts
' the round down from 120, and Timer2 moves the one visible oncoming car leftward, scoring when it
' leaves the screen and penalising when it reaches the player's car. The arrow keys switch the
' player between lanes at y 230 and y 340, and the replay button resets the same shared fields
' that loading sets.
Imports System.IO
Public Class JeuxVoitureN3
    Private Son As System.Media.SoundPlayer
    ''' <summary>
    ''' k holds the lane of the active oncoming car: 0 means Voiture1 in the top lane at y 230, and
    ''' 1 means Voiture2 in the bottom lane at y 340. p is a random 0 to 3 that decides the opening
    ''' nudge, and chronometre seeds the countdown label.
    ''' </summary>
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement, chronometre As Double
    ''' <summary>
    ''' i and i1 are random row indexes into ListView1 and ListView2, and v is the base distance in
    ''' pixels the active car moves per Timer2 tick.
    ''' </summary>
    Dim i, i1, v As Integer
    Dim chemin As String
    Dim item1, item2 As ListViewItem
    ''' <summary>
    ''' These fallback paths are used by the loaders only when they get an empty path; as field
    ''' initialisers they are built at construction, using whatever chemin holds then.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    ''' <summary>
    ''' The list views must be filled before any row is picked, because indexing an empty ListView
    ''' item collection throws.
    ''' </summary>
    Private Sub JeuxVoitureN3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|")
        Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|")
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"

        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int gives 0 to Count-1; with 5 rows and Rnd 0.83, 5 *
        ' 0.83 = 4.15, which becomes 4, the last row.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' In an item1 row, columns 0 to 2 are images for Voiture1 to Voiture3 and column 3 is the
        ' player's car.
        Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        ' In an item2 row, column 0 is the looping background sound and column 1 is the sound
        ' played on a collision.
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()

        ' Both the oncoming car at x 965 and the player at x 15 go into lane k, so every round
        ' opens head-on; Voiture3 is hidden in both branches.
        k = Int(2 * (Rnd() + 0))
        If k = 0 Then
            Voiture1.Location = New Point(965, 230)
            VoiturePrincipale1.Location = New Point(15, 230)
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If
        If k = 1 Then
            Voiture2.Location = New Point(965, 340)
            VoiturePrincipale1.Location = New Point(15, 340)
            Voiture1.Visible = False
            Voiture2.Visible = True
            Voiture3.Visible = False
        End If

        v = 40
        ' With k 0, p of 0 or 1 moves Voiture1 one step closer (965 to 925), and with k 1, p of 2
        ' or 3 does the same for Voiture2; other pairs leave the car at 965.
        p = Int(4 * (Rnd() + 0))
        If (p = 0 And k = 0) Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If (p = 1 And k = 0) Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If (p = 2 And k = 1) Then
            Voiture2.Left = Voiture2.Left - v
        End If
        If (p = 3 And k = 1) Then
            Voiture2.Left = Voiture2.Left - v
        End If

    End Sub
    ''' <summary>
    ''' Up and Down snap the player to a lane's y; Left and Right do nothing. Lanes are 110 apart
    ''' and the hit test needs a y gap under 90, so the other lane is always clear.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            VoiturePrincipale1.Location = New Point(15, 230)
        ElseIf e.KeyCode = Keys.Down Then
            VoiturePrincipale1.Location = New Point(15, 340)
        ElseIf e.KeyCode = Keys.Left Then
        ElseIf e.KeyCode = Keys.Right Then

        End If
    End Sub
    ''' <summary>
    ''' Each line of the file becomes one ListView1 item whose columns are the pieces split on "|";
    ''' the separator argument is always overwritten. The StreamReader opens before File.Exists is
    ''' checked, so a missing file throws there; the Catch swallows it, the list stays empty, and
    ''' the function returns its default False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Try
            Dim line As String = ""
            Dim SplitLine() As String
            Dim lstLines As New ArrayList
            Dim lv As ListViewItem
            Dim Readfile As System.IO.StreamReader
            Dim success As Boolean = False
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            Readfile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = Readfile.ReadLine()
                    If Not line Is Nothing Then
                        SplitLine = line.Split(sSeperator)
                        lv = New ListViewItem(SplitLine)
                        ListView1.Items.Add(lv)
                    End If
                Loop Until line Is Nothing
                Readfile.Close()
            End If
            success = True
            Return success
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' This mirrors Fill_TreeView for the sound list, filling ListView2 and falling back to
    ''' textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Try
            Dim line As String = ""
            Dim SplitLine() As String
            Dim lstLines As New ArrayList
            Dim lv As ListViewItem
            Dim Readfile As System.IO.StreamReader
            Dim success As Boolean = False
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Readfile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = Readfile.ReadLine()
                    If Not line Is Nothing Then
                        SplitLine = line.Split(sSeperator)
                        lv = New ListViewItem(SplitLine)
                        ListView2.Items.Add(lv)
                    End If
                Loop Until line Is Nothing
                Readfile.Close()
            End If
            success = True
            Return success
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Each tick first moves the active car by v, then handles leaving the screen and collisions
    ''' for each car, and finally adds a score-based speed bonus.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If
        ' Past x -110 the car has fully left the left edge. It respawns at 965 one step in, gets
        ' fresh images, re-rolls lane k and scores a point. A new item2 row is picked but the
        ' background is not restarted, so the new row only chooses the next crash sound.
        If Voiture1.Left < -110 Then
            Voiture1.Location = New Point(965, 230)
            Voiture1.Left = Voiture1.Left - v
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
            Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
            Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")

            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture1.Location = New Point(965, 230)
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If
            If k = 1 Then
                Voiture2.Location = New Point(965, 340)
                Voiture1.Visible = False
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If
            ' Points.Text + 1 relies on Visual Basic converting the label text to a number, so "3"
            ' becomes 4.
            Points.Text = Points.Text + 1
        End If
        ' This mirrors the Voiture1 respawn for Voiture2, resetting it into the bottom lane.
        If Voiture2.Left < -110 Then
            Voiture2.Location = New Point(965, 340)
            Voiture2.Left = Voiture2.Left - v
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
            Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
            Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")

            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture1.Location = New Point(965, 230)
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False
            End If
            If k = 1 Then
                Voiture2.Location = New Point(965, 340)
                Voiture1.Visible = False
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If
            Points.Text = Points.Text + 1
        End If
        ' A hit needs the cars closer than 130 px horizontally and 90 px vertically. For example,
        ' player at (15, 230) and Voiture1 at (100, 230) give gaps of 85 and 0, which is a hit;
        ' with the player at y 340 the vertical gap is 110, which is no hit.
        If Math.Abs(((VoiturePrincipale1.Location.X) - (Voiture1.Location.X))) < 130 And Math.Abs(((VoiturePrincipale1.Location.Y) - (Voiture1.Location.Y))) < 90 Then
            Points.Text = Points.Text - 1
            If Son IsNot Nothing Then Son.Stop()
            Dim test As New System.Media.SoundPlayer("" & item2.SubItems(1).Text & "")
            ' PlaySync blocks the UI thread until the crash sound ends, so the game freezes and no
            ' timer ticks run meanwhile.
            test.PlaySync()
            Voiture1.Location = New Point(965, 230)
            Voiture1.Left = Voiture1.Left - v
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
            Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
            Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")

            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)

            ' The looping background was stopped for the crash sound, so a freshly chosen one is
            ' started here.
            Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
            Son.PlayLooping()

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture1.Location = New Point(965, 230)
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False

            End If
            If k = 1 Then
                Voiture2.Location = New Point(965, 340)
                Voiture1.Visible = False
                Voiture2.Visible = True
                Voiture3.Visible = False

            End If
        End If
        ' This is the same collision handling as for Voiture1, applied to the bottom-lane car.
        If Math.Abs(((VoiturePrincipale1.Location.X) - (Voiture2.Location.X))) < 130 And Math.Abs(((VoiturePrincipale1.Location.Y) - (Voiture2.Location.Y))) < 90 Then
            Points.Text = Points.Text - 1
            If Son IsNot Nothing Then Son.Stop()
            Dim test As New System.Media.SoundPlayer("" & item2.SubItems(1).Text & "")
            test.PlaySync()
            Voiture2.Location = New Point(965, 340)
            Voiture2.Left = Voiture2.Left - v
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
            Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
            Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")

            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)

            Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
            Son.PlayLooping()

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture1.Location = New Point(965, 230)
                Voiture1.Visible = True
                Voiture2.Visible = False
                Voiture3.Visible = False

            End If
            If k = 1 Then
                Voiture2.Location = New Point(965, 340)
                Voiture1.Visible = False
                Voiture2.Visible = True
                Voiture3.Visible = False


            End If
        End If

        ' This adds a bonus to the base step: 10 px from 5 points, 15 from 10, and 100 from 15. At
        ' 12 points Voiture1 therefore moves 40 + 55 = 95 px per tick. A score pushed below 5 by
        ' collisions gets no bonus.
        If Points.Text >= 15 And k = 0 Then
            Voiture1.Left = Voiture1.Left - (v + 100)
        ElseIf Points.Text >= 10 And k = 0 Then
            Voiture1.Left = Voiture1.Left - (v + 15)
        ElseIf Points.Text >= 5 And k = 0 Then
            Voiture1.Left = Voiture1.Left - (v + 10)
        End If


        If Points.Text >= 15 And k = 1 Then
            Voiture2.Left = Voiture2.Left - (v + 100)
        ElseIf Points.Text >= 10 And k = 1 Then
            Voiture2.Left = Voiture2.Left - (v + 15)
        ElseIf Points.Text >= 5 And k = 1 Then
            Voiture2.Left = Voiture2.Left - (v + 10)
        End If

    End Sub
    ''' <summary>
    ''' The countdown lives in the label text and is decremented by string-to-number conversion. At
    ''' 0 both timers stop and the result is shown; exactly 5 points counts as a loss because the
    ''' test is strictly greater than 5.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Game Over, you have " + Points.Text + " points"
            If Points.Text > 5 Then
                ImageTrouver.Visible = True
            Else
                ImageRater.Visible = True
            End If
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Replay repeats the load setup and also clears the result images and message and stops the
    ''' old player before replacing it. The list views are not reloaded, so the rows read at load
    ''' are reused.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        Points.Text = "0"
        Enoncer.Text = "Esquive les voitures qui viennent"
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Voiture1.Image = Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()

        k = Int(2 * (Rnd() + 0))
        If k = 0 Then
            Voiture1.Location = New Point(965, 230)
            VoiturePrincipale1.Location = New Point(15, 230)
            Voiture1.Visible = True
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If
        If k = 1 Then
            Voiture2.Location = New Point(965, 340)
            VoiturePrincipale1.Location = New Point(15, 340)
            Voiture1.Visible = False
            Voiture2.Visible = True
            Voiture3.Visible = False
        End If

        v = 40
        p = Int(4 * (Rnd() + 0))
        If (p = 0 And k = 0) Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If (p = 1 And k = 0) Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If (p = 2 And k = 1) Then
            Voiture2.Left = Voiture2.Left - v
        End If
        If (p = 3 And k = 1) Then
            Voiture2.Left = Voiture2.Left - v
        End If

    End Sub

    ''' <summary>
    ''' Stopping both timers freezes movement and the countdown while the looping sound keeps
    ''' playing.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Stop()
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Restarting both timers resumes from the current positions and countdown value.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Start()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' A looping SoundPlayer keeps playing apart from the form, so it is stopped explicitly on
    ''' close.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub
End Class
