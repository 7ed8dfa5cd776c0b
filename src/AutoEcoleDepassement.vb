' Runs a timed animation in which two cars on one road take turns overtaking each other, using
' images and a looping sound picked at random from two pipe-separated data files. Load fills
' ListView1 with rows of five image paths and ListView2 with rows whose first field is a sound
' file, then starts both timers; BtnRejouer_Click repeats that setup without rereading the files.
' Timer2 moves the cars each tick, and the shared field k decides which car is the faster one.
' Timer1 counts the Chrono label down from 120 and stops everything at zero, while the arrow keys
' also nudge VoiturePrincipale1 by hand.
Imports System.IO
Imports System.Windows.Forms
Imports System.Collections
Imports System.Media


Public Class AutoEcoleDepassement
    Private Son As System.Media.SoundPlayer
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    ''' <summary>
    ''' k is 0 or 1 and is shared by Load, BtnRejouer_Click and Timer2: at 0 VoiturePrincipale2
    ''' starts behind and overtakes, and at 1 VoiturePrincipale1 does.
    ''' </summary>
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim arrangement, chronometre As Double
    Dim i As Integer
    Dim i1 As Integer
    ''' <summary>
    ''' v1 and v2 are pixel steps per Timer2 tick, and each tick starts by setting them to 5 and 10.
    ''' </summary>
    Dim v1 As Integer
    Dim v2 As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem

    ''' <summary>
    ''' chemin is Nothing while field initializers run, and &amp; treats it as "", so this path
    ''' starts at "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\" & "Jeux\" & "JeuxVoiture.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\" & "Jeux\" & "JeuxVoitureSons.txt"
    Private Sub AutoEcoleDepassement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' A False result from either loader closes the form before any row is indexed. Each file
        ' still needs at least one row, because with an empty list the index below works out to 0
        ' and Items(0) has no row to return.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\" & "Jeux\" & "JeuxVoiture.txt", "|") Then Me.Close() : Exit Sub

        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\" & "Jeux\" & "JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub

        Timer1.Start()
        Timer2.Start()

        chronometre = 120
        Chrono.Text = chronometre
        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int(count * Rnd) is an index from 0 to count-1; with 4
        ' rows and Rnd = 0.8 the row is Int(3.2) = 3.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' Each row holds five image paths in order: the three Voiture boxes, then the two main
        ' cars. A row with fewer than five fields makes SubItems throw.
        Voiture1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(4).Text & "")

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        ' Only the first field of a ListView2 row is used, as the path of the sound file.
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()


        ' k = 0 puts VoiturePrincipale1 at x 15 and VoiturePrincipale2 d = 300 pixels behind it at
        ' x -285, and k = 1 swaps them. Both start in the lane at y 340, and Voiture1 and Voiture2
        ' are placed to the right at x 965 and 965 + d1 but hidden.
        k = Int(2 * (Rnd() + 0))

        d = 300
        d1 = 500
        If k = 0 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            Voiture2.Location = New System.Drawing.Point(965 + d1, 230)

            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            VoiturePrincipale2.Location = New System.Drawing.Point(15 - d, 340)

            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If
        If k = 1 Then
            Voiture1.Location = New System.Drawing.Point(965 + d1, 230)
            Voiture2.Location = New System.Drawing.Point(965, 230)

            VoiturePrincipale1.Location = New System.Drawing.Point(15 - d, 340)
            VoiturePrincipale2.Location = New System.Drawing.Point(15, 340)

            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If


    End Sub

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Manual control moves only VoiturePrincipale1, 10 pixels per key press, and Timer2 keeps
        ' moving it as well.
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
    Private Function Fill_TreeView(Optional ByVal sPath As String _
  = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim Lar_array As New ArrayList
        Dim bRes As Boolean = False
        Try
            Dim vCurrLIne As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Whatever separator is passed is replaced by the pipe, and Split takes its first
            ' character.
            sSeperator = "|"

            ' A missing file makes this constructor throw before File.Exists runs. The Catch then
            ' shows it, returns False and leaves ListView1 empty.
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Dim NewItem As ListViewItem

                Do
                    vCurrLIne = objReader.ReadLine()
                    If vCurrLIne IsNot Nothing Then
                        Dim myString As String = vCurrLIne
                        ' Every line becomes one ListView row: the first field is the item text,
                        ' which is SubItems(0), and the rest follow as SubItems(1) onward. A blank
                        ' line yields a row with one empty field.
                        Dim arrLignes As String() = myString.Split(New Char() {sSeperator})
                        NewItem = New ListViewItem(arrLignes)
                        ListView1.Items.Add(NewItem)
                    End If
                Loop While vCurrLIne IsNot Nothing
                objReader.Close()
            End If
            ' True is reached only when the reader opened without throwing, even if the file had
            ' no lines.
            bRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return (bRes)

    End Function

    ''' <summary>
    ''' Same loader as Fill_TreeView, but it fills ListView2 and falls back to textfile2 when the
    ''' path is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String _
  = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim Lar_array As New ArrayList
        Dim bRes As Boolean = False
        Try
            Dim vCurrLIne As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Dim NewItem As ListViewItem

                Do
                    vCurrLIne = objReader.ReadLine()
                    If vCurrLIne IsNot Nothing Then
                        Dim myString As String = vCurrLIne
                        Dim arrLignes As String() = myString.Split(New Char() {sSeperator})
                        NewItem = New ListViewItem(arrLignes)
                        ListView2.Items.Add(NewItem)
                    End If
                Loop While vCurrLIne IsNot Nothing
                objReader.Close()
            End If
            bRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return (bRes)

    End Function
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        v1 = 5
        v2 = 10
        ' The first step moves the faster car twice as far as the slower one. With k = 0,
        ' VoiturePrincipale2 gains 5 pixels a tick (10 against 5), so from the 300-pixel start gap
        ' it comes within 150 pixels after 30 ticks.
        If k = 0 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1
            VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1 * 2
        End If
        If k = 1 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v2 * 2
            VoiturePrincipale2.Left = VoiturePrincipale2.Left + v2
        End If

        ' While the cars are within 150 pixels, the faster one moves up to the lane at y 230 and
        ' both get an extra step (5 for the slow car, 20 for the fast one). Once the fast car is
        ' more than 150 pixels ahead, it drops back to y 340 and gets the same extra step, so it
        ' then advances 30 a tick against 10.
        If k = 0 Then
            If Math.Abs(VoiturePrincipale1.Location.X - VoiturePrincipale2.Location.X) < 150 Then
                VoiturePrincipale2.Location = New System.Drawing.Point(VoiturePrincipale2.Location.X, 230)
                VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1
                VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1 * 4
            End If
            If VoiturePrincipale2.Location.X > VoiturePrincipale1.Location.X + 150 Then
                VoiturePrincipale2.Location = New System.Drawing.Point(VoiturePrincipale2.Location.X, 340)
                VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1
                VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1 * 4
            End If
        End If


        ' k = 1 mirrors this, with VoiturePrincipale1 as the car that changes lane and overtakes.
        If k = 1 Then
            If Math.Abs(VoiturePrincipale1.Location.X - VoiturePrincipale2.Location.X) < 150 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(VoiturePrincipale1.Location.X, 230)
                VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1 * 4
                VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1
            End If
            If VoiturePrincipale1.Location.X > VoiturePrincipale2.Location.X + 150 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(VoiturePrincipale1.Location.X, 340)
                VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1 * 4
                VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1
            End If
        End If


        ' A car past x 980 has left the road. It gets a new image from a random row and returns to
        ' x 15 at y 340, and k is drawn again, which can change which car overtakes next.
        If VoiturePrincipale1.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            VoiturePrincipale1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(3).Text & "")
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)

                v1 = 10
                v2 = 20
            End If
            If k = 1 Then
                VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)

                v1 = 20
                v2 = 10
            End If


        End If
        ' The same reset for VoiturePrincipale2 uses the fifth field of the row. If both cars pass
        ' 980 in one tick, this second draw of k is the one that stands.
        If VoiturePrincipale2.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            VoiturePrincipale2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(4).Text & "")
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoiturePrincipale2.Location = New System.Drawing.Point(15, 340)
                v1 = 10
                v2 = 20
            End If
            If k = 1 Then
                VoiturePrincipale2.Location = New System.Drawing.Point(15, 340)
                v1 = 20
                v2 = 10
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back, so the label itself
        ' holds the remaining count, one step per Timer1 tick.
        Chrono.Text -= 1
        ' At zero both timers stop, which freezes the cars where they are, and the looping sound
        ' ends.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()

        End If

    End Sub

    ''' <summary>
    ''' Repeats the Load setup with the rows already loaded. The running sound is stopped before a
    ''' new player replaces it, so the old loop does not keep playing beside the new one.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click

        Timer1.Start()
        Timer2.Start()

        chronometre = 120
        Chrono.Text = chronometre
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Voiture1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(4).Text & "")

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()


        k = Int(2 * (Rnd() + 0))

        d = 300
        d1 = 500
        If k = 0 Then
            Voiture1.Location = New System.Drawing.Point(965, 230)
            Voiture2.Location = New System.Drawing.Point(965 + d1, 230)

            VoiturePrincipale1.Location = New System.Drawing.Point(15, 340)
            VoiturePrincipale2.Location = New System.Drawing.Point(15 - d, 340)

            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If
        If k = 1 Then
            Voiture1.Location = New System.Drawing.Point(965 + d1, 230)
            Voiture2.Location = New System.Drawing.Point(965, 230)

            VoiturePrincipale1.Location = New System.Drawing.Point(15 - d, 340)
            VoiturePrincipale2.Location = New System.Drawing.Point(15, 340)

            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False
        End If

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the looping sound started in Load or BtnRejouer_Click when the form closes.
        If Son IsNot Nothing Then Son.Stop()
    End Sub
End Class
