' Runs a timed animation of four cars crossing an intersection controlled by two sets of traffic
' lights. On load, two pipe-separated text files fill ListView1 with image paths (one column per
' car direction) and ListView2 with sound paths, and random rows then pick the car pictures and a
' looping sound. Timer2 moves the cars on each tick, sends any car that leaves the scene back to
' its start with a new picture and speed, and then sets speeds from the countdown labels kept by
' the six light timers. Timer1 counts the session down from 120. The light timers hand control to
' each other in a fixed cycle.
Imports System.IO
Imports System.Media

Public Class AutoEcoleIntersection1Revision
    Private Son As System.Media.SoundPlayer
    Dim a, b, c, d As Double
    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double
    Dim a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim arrangement, chronometre As Double
    ''' <summary>
    ''' v1 to v4 are the per-tick pixel steps of VoitureHGD1, VoitureHDG1, VoitureVHB1 and
    ''' VoitureVBH1, in that order. Timer2 adds or subtracts them, and the light rules set them to
    ''' 0, 10 or 20.
    ''' </summary>
    Dim i, i1, v1, v2, v3, v4, t1 As Integer
    Dim chemin As String
    Dim item1, item2 As ListViewItem
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"
    Private Sub AutoEcoleIntersection1Revision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName 'Affichage du nom de l'application dans sa barre de titre
        'Affiche du contenu du fichier dans le listview 1'
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|") Then Exit Sub 'Appel de la procédure Fill_TreeView'
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Exit Sub 'Appel de la procédure Fill_TreeView2'
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre

        Randomize()
        i = ListView1.Items.Count
        ' Rnd is in [0,1), so the index stays in 0..Count-1. For example, Count 4 and Rnd 0.9 give
        ' Int(3.6) = 3. This needs at least one row in the list.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i) 'Prend au hasard une ligne du listview 1
        VoitureHDG1.Image = Image.FromFile("" & item1.SubItems(0).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 1
        VoitureVHB1.Image = Image.FromFile("" & item1.SubItems(1).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 2
        VoitureVBH1.Image = Image.FromFile("" & item1.SubItems(2).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 3
        VoitureHGD1.Image = Image.FromFile("" & item1.SubItems(3).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 4
        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0)) 'Donne un nombre au hasard entre 0 et le nombre de lignes du listview 2'
        item2 = ListView2.Items.Item(i1) 'Prend au hasard une ligne du listview 2
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()
        ' This gives 0 or 1 with equal odds. Both branches place the cars at the same spots, so k
        ' only decides which pair starts at 10 and which at 20. With k = 0, the left-to-right and
        ' top-to-bottom cars are slower. With k = 1, the other two are.
        k = Int(2 * (Rnd() + 0))
        d = 500
        d1 = 500
        If k = 0 Then 'Donne une position de départ aux voitures afin de faciliter l'intersection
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
        ' Int(1 * Rnd) is 0 for every Rnd in [0,1), so this block always runs. It shows red for
        ' the horizontal road and green for the vertical one, and starts both light cycles.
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
    ''' <summary>
    ''' The arrow keys nudge only the left-to-right car, by 10 pixels per key press. Timer2 keeps
    ''' moving it on each tick as well.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            VoitureHGD1.Top = VoitureHGD1.Top - 10
        ElseIf e.KeyCode = Keys.Down Then
            VoitureHGD1.Top = VoitureHGD1.Top + 10
        ElseIf e.KeyCode = Keys.Left Then
            VoitureHGD1.Left = VoitureHGD1.Left - 10
        ElseIf e.KeyCode = Keys.Right Then
            VoitureHGD1.Left = VoitureHGD1.Left + 10
        End If
    End Sub

    ' Code pour l'insertion du contenu du fichier texte dans le ListView 1'
    Private Function Fill_TreeView _
             (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
              Optional ByVal sSeperator As String = "|") As Boolean

        Dim lvi As ListViewItem
        Dim ar() As String
        Dim a As New ArrayList
        Fill_TreeView = False
        Try
            Dim Reader As System.IO.StreamReader
            Dim sChaine As String = ""
            ' sSeperator is forced to "|" whatever the caller passes, so only pipe-separated files
            ' load correctly.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader opens before the File.Exists check, so a missing file throws. The Catch
            ' reports it, the function returns False and the list stays empty.
            Reader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file. Each line becomes one row, with its
                ' pipe-separated fields as subitems. Load reads columns 0 to 3 as the four car
                ' image paths.
                Do
                    sChaine = Reader.ReadLine()
                    If Not sChaine Is Nothing Then
                        ar = sChaine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(ar)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until sChaine Is Nothing
                Reader.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function

    ' Code pour l'insertion du contenu du fichier texte dans le ListView 2'
    Private Function Fill_TreeView2 _
        (Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
         Optional ByVal sSeperator As String = "|") As Boolean

        Dim lvi2 As ListViewItem
        Dim ar2() As String
        Dim a2 As New ArrayList
        Fill_TreeView2 = False
        Try
            Dim Reader2 As System.IO.StreamReader
            Dim sChaine2 As String = ""
            ' This fills ListView2 the same way as Fill_TreeView. Load reads only column 0 of each
            ' row, as a sound file path.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Reader2 = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sChaine2 = Reader2.ReadLine()
                    If Not sChaine2 Is Nothing Then
                        ar2 = sChaine2.Split(CChar(sSeperator))
                        lvi2 = New ListViewItem(ar2)
                        ListView2.Items.Add(lvi2)
                    End If
                Loop Until sChaine2 Is Nothing
                Reader2.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' On each tick the cars move first, then any car past its exit line returns to its start, and
    ''' last the light rules set the speeds used on the next tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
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
        ' The right-to-left car has passed the left edge. It gets a new picture from column 0,
        ' goes back to x 965, and a fresh coin in the shared k picks speed 10 or 20.
        If VoitureHDG1.Left < -110 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i) 'Prend au hasard une ligne du listview 1
            RemplacerImage(VoitureHDG1, "" & item1.SubItems(0).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 1
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0)) 'Donne un nombre au hasard entre 0 et le nombre de lignes du listview 2'
            item2 = ListView2.Items.Item(i1) 'Prend au hasard une ligne du listview 2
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
        ' The top-to-bottom car takes its picture from column 1. Here k = 0 gives speed 20 and k =
        ' 1 gives 10, the reverse of the other three cars.
        If VoitureVHB1.Top > 650 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i) 'Prend au hasard une ligne du listview 1
            RemplacerImage(VoitureVHB1, "" & item1.SubItems(1).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 2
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
        ' The left-to-right car takes its picture from column 3 and returns to x 15.
        If VoitureHGD1.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i) 'Prend au hasard une ligne du listview 1
            RemplacerImage(VoitureHGD1, "" & item1.SubItems(3).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 4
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
        ' The bottom-to-top car takes its picture from column 2 and returns to y 650.
        If VoitureVBH1.Top < -20 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i) 'Prend au hasard une ligne du listview 1
            RemplacerImage(VoitureVBH1, "" & item1.SubItems(2).Text & "") 'Impression de la voiture présente dans la ligne choisie au hasard, case 3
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
        ' The countdown labels are compared as numbers. Idle phases hold their reset value, 15 or
        ' 3, so the strict range is true only while that phase is counting. Later rules override
        ' earlier ones. If EffetFG is at x 400 and the car is at 300, the gap of 100 stops it. At
        ' x 390 the gap of 10 also stops it, but the rule at x 385 restores 20, so a car already
        ' past the line keeps going.
        If TempsRH.Text > 0 And TempsRH.Text < 15 And EffetFG.Location.X - VoitureHGD1.Location.X < 130 Then
            v1 = 0
        End If
        If TempsJH.Text > 0 And TempsJH.Text < 3 And EffetFG.Location.X - VoitureHGD1.Location.X < 130 Then
            v1 = 0
        End If
        ' A zero speed lasts until a rule sets it again. Here the green phase restarts the car,
        ' with no distance test.
        If TempsVH.Text > 0 And TempsVH.Text < 15 Then
            v1 = 20
        End If
        If VoitureHGD1.Location.X > 385 Then
            v1 = 20
        End If
        ' This car moves left, so its distance to EffetFD shrinks. It stops within 20 pixels while
        ' red or yellow is counting. Once its x is below 730, the later rule sets it back to 20.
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
            v2 = 20
        End If
        If TempsVV.Text > 0 And TempsVV.Text < 15 Then
            v3 = 20
        End If
        ' Unlike the red rule just below, yellow has no distance test, so both vertical cars halt
        ' anywhere during yellow. A car already past the rule lines at y 165 or 470 is set back to
        ' 20.
        If TempsJV.Text > 0 And TempsJV.Text < 3 Then
            v3 = 0
        End If
        If TempsRV.Text > 0 And TempsRV.Text < 15 And EffetFH.Location.Y - VoitureVHB1.Location.Y < 100 Then
            v3 = 0
        End If
        If VoitureVHB1.Location.Y > 165 Then
            v3 = 20
        End If
        If TempsVV.Text > 0 And TempsVV.Text < 15 Then
            v4 = 20
        End If
        If TempsJV.Text > 0 And TempsJV.Text < 3 Then
            v4 = 0
        End If
        If TempsRV.Text > 0 And TempsRV.Text < 15 And VoitureVBH1.Location.Y - EffetFB.Location.Y < 20 Then
            v4 = 0
        End If
        If VoitureVBH1.Location.Y < 470 Then
            v4 = 20
        End If


    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label's text is the session counter. It drops by one per tick through implicit
        ' string-number conversion. At zero only Timer1, Timer2 and the sound stop, so the light
        ' timers keep cycling.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub

    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        ' A new form is created before this one closes. Closing raises FormClosing, which stops
        ' this form's looping sound before the new one starts its own.
        Dim rejouez As New AutoEcoleIntersection1Revision()
        Me.Close()
        rejouez.Show()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    ''' <summary>
    ''' Horizontal lights cycle red (15 ticks), then yellow (3), then green (15), then red again.
    ''' Each handler shows its successor's pictures by z-order, starts the next timer and resets its
    ''' own label for the next round.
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
    ''' Vertical lights run their own cycle: green (15), then red (15), then yellow (3), then green.
    ''' Because they start on green while the horizontal road starts on red, the two roads begin
    ''' with opposite colours.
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

    Private Sub TimerJV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerJV.Tick
        TempsJV.Text -= 1
        If TempsJV.Text = 0 Then
            TimerJV.Stop()
            TimerVV.Start()
            FJVHB.SendToBack()
            FVVHB.BringToFront()
            FJVBH.SendToBack()
            FVVBH.BringToFront()
            ' Resetting to 3 leaves the label outside the 0 to 3 range that Timer2 tests, so
            ' vertical yellow reads as inactive until TimerJV runs again.
            TempsJV.Text = 3
        End If
    End Sub
End Class
