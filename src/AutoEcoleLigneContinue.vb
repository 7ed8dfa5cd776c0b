''' <summary>
''' Runs a timed road animation: two player-side cars drive right along y=340 while two oncoming
''' cars drive left along y=230, each using images from randomly chosen rows. On load, two
''' pipe-delimited text files fill ListView1 with image paths and ListView2 with sound paths, and
''' the form closes if either load fails. Timer2 moves the cars and recycles each one with a new
''' random image once it leaves the screen. Timer1 counts Chrono down from 120 and stops everything
''' at zero. The replay button repeats the setup, and the shared SoundPlayer is stopped before it is
''' replaced and when the form closes.
''' </summary>
Public Class AutoEcoleLigneContinue

    ''' <summary>
    ''' Looping background sound, replaced on each replay and stopped at time-up and on close.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    Private a As Double
    Private b As Double
    Private c As Double
    Private d As Double
    Private a1 As Double
    Private b1 As Double
    Private c1 As Double
    Private d1 As Double
    Private a2 As Double
    Private b2 As Double
    Private c2 As Double
    Private d2 As Double
    Private a3 As Double
    Private b3 As Double
    Private c3 As Double
    Private d3 As Double
    Private x As Double
    Private y As Double
    Private z As Double
    Private dx As Double
    Private dy As Double
    Private dz As Double
    ''' <summary>
    ''' Layout choice, 0 or 1 from Int(2 * Rnd()). Every Timer2 tick reads it to decide which speed
    ''' moves which cars, and it is redrawn whenever a car wraps.
    ''' </summary>
    Private k As Double
    Private k1 As Double
    Private k2 As Double
    Private k3 As Double
    Private k4 As Double
    Private k5 As Double
    Private m As Double
    Private n As Double
    Private p As Double
    Private m1 As Double
    Private n1 As Double
    Private p1 As Double
    Private arrangement As Double
    Private chronometre As Double
    Private i As Integer
    Private i1 As Integer
    ''' <summary>
    ''' v1 and v2 are always set as the pair 10/20 or 20/10. Timer2 applies them so player-side cars
    ''' always move 10 px per tick and oncoming cars 20 px, whatever k is.
    ''' </summary>
    Private v1 As Integer
    Private v2 As Integer
    ''' <summary>
    ''' Never assigned, so it adds nothing to the concatenated paths.
    ''' </summary>
    Private chemin As String
    ''' <summary>
    ''' Row of image paths: columns 0-2 are for Voiture1-3 and columns 3-4 for the two player-side
    ''' cars, so every row needs at least five columns.
    ''' </summary>
    Private item1 As ListViewItem
    Private item2 As ListViewItem
    ''' <summary>
    ''' chemin is still Nothing when these initialisers run, so both paths begin with "\SYVEBEX" and
    ''' are resolved from the root of the current drive.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    Private Sub AutoEcoleLigneContinue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' If a file is missing or unreadable, the loader returns False, so the form closes before
        ' any timer starts or image loads.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub

        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        Randomize()
        ' Rnd returns values in [0,1), so Int(count * Rnd) gives an index from 0 to count-1. With
        ' an empty list the index is 0 and Items(0) throws.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Voiture1.Image = Bitmap.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = Bitmap.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = Bitmap.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = Bitmap.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = Bitmap.FromFile("" & item1.SubItems(4).Text & "")

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()

        'direction à droite
        k = Int(2 * (Rnd() + 0))
        d = 500
        d1 = 500
        ' With k = 0, Voiture1 starts at x=965 and Voiture2 at 1465, off the right edge.
        ' VoiturePrincipale1 starts at 15 and VoiturePrincipale2 at -485, so each pair is
        ' staggered by 500 px.
        If k = 0 Then
            Voiture1.Location = New Point(965, 230)
            Voiture2.Location = New Point(965 + d1, 230)
            VoiturePrincipale1.Location = New Point(15, 340)
            VoiturePrincipale2.Location = New Point(15 - d, 340)

            v1 = 10
            v2 = 20
            Voiture1.Visible = True
            Voiture2.Visible = True
            Voiture3.Visible = False
        End If
        'Direction à gauche
        If k = 1 Then
            Voiture1.Location = New Point(965 + d1, 230)
            Voiture2.Location = New Point(965, 230)
            VoiturePrincipale1.Location = New Point(15, 340)
            VoiturePrincipale2.Location = New Point(15 - d, 340)

            v1 = 20
            v2 = 10
            Voiture1.Visible = True
            Voiture2.Visible = True
            Voiture3.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Arrow keys nudge VoiturePrincipale1 by 10 px. A vertical offset lasts only until the car
    ''' wraps, because its Location is then reset to y=340.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
    ''' Loads one ListView row per line of the file, split on "|". The separator argument is always
    ''' overwritten with "|". Any exception is shown and returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim llIndex As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' When the file is absent, this constructor throws before File.Exists is reached, so
            ' the Catch shows the message and the function returns False.
            Dim lsFail As System.IO.StreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = lsFail.ReadLine()
                    If sLine Is Nothing = False Then

                        ' Each line becomes one row, with its first field as the item text and the
                        ' rest as subitems. A blank line still adds a row holding one empty field.
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim lvNewEntry As New ListViewItem(sRows)
                        ListView1.Items.Add(lvNewEntry)
                    End If
                Loop Until sLine Is Nothing
                lsFail.Close()
            End If

            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRet

    End Function
    ''' <summary>
    ''' Same loader as Fill_TreeView, but it fills ListView2 and falls back to textfile2 when the
    ''' path is empty. Only column 0 of each row is read, as a sound file path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim llIndex As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim lsFail As System.IO.StreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = lsFail.ReadLine()
                    If sLine Is Nothing = False Then

                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim lvNewEntry As New ListViewItem(sRows)
                        ListView2.Items.Add(lvNewEntry)
                    End If
                Loop Until sLine Is Nothing
                lsFail.Close()
            End If

            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRet

    End Function

    ''' <summary>
    ''' The speed pairs are crossed: k = 0 moves player-side cars by v1 = 10 and oncoming cars by v2
    ''' = 20, while k = 1 moves them by v2 = 10 and v1 = 20.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If k = 0 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v1
            VoiturePrincipale2.Left = VoiturePrincipale2.Left + v1
            Voiture1.Left = Voiture1.Left - v2
            Voiture2.Left = Voiture2.Left - v2
        End If
        If k = 1 Then
            VoiturePrincipale1.Left = VoiturePrincipale1.Left + v2
            VoiturePrincipale2.Left = VoiturePrincipale2.Left + v2
            Voiture1.Left = Voiture1.Left - v1
            Voiture2.Left = Voiture2.Left - v1

        End If

        ' An oncoming car wraps once it is past the left edge. Worked: starting at x=965 and
        ' moving 20 px per tick, 965 - 20*54 = -115 is the first value below -110, so it wraps on
        ' the 54th tick.
        If Voiture1.Left < -110 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture1, "" & item1.SubItems(0).Text & "")

            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)
            ' Redrawing k here changes the layout used for all four cars on the next tick. Both
            ' branches still restart this car at x=965 with the same effective speeds.
            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture1.Location = New Point(965, 230)
                v1 = 10
                v2 = 20
                Voiture1.Visible = True
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If
            If k = 1 Then
                Voiture1.Location = New Point(965, 230)

                v1 = 20
                v2 = 10
                Voiture1.Visible = True
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If

        End If
        If Voiture2.Left < -110 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture2, "" & item1.SubItems(1).Text & "")


            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))
            item2 = ListView2.Items(i1)

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                Voiture2.Location = New Point(965, 230)

                v1 = 10
                v2 = 20
                Voiture1.Visible = True
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If
            If k = 1 Then
                Voiture2.Location = New Point(965, 230)

                v1 = 20
                v2 = 10
                Voiture1.Visible = True
                Voiture2.Visible = True
                Voiture3.Visible = False
            End If

        End If
        ' Worked: starting at x=15 and moving 10 px per tick, 15 + 10*97 = 985 is the first value
        ' above 980. VoiturePrincipale2, starting at -485, needs 147 ticks.
        If VoiturePrincipale1.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            ' Column 3 is the same column this car used at load, so its replacement image comes
            ' from the same kind of entry.
            RemplacerImage(VoiturePrincipale1, "" & item1.SubItems(3).Text & "")

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoiturePrincipale1.Location = New Point(15, 340)

                v1 = 10
                v2 = 20


            End If
            If k = 1 Then
                VoiturePrincipale1.Location = New Point(15, 340)

                v1 = 20
                v2 = 10

            End If

        End If
        If VoiturePrincipale2.Left > 980 Then
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(VoiturePrincipale2, "" & item1.SubItems(4).Text & "")

            k = Int(2 * (Rnd() + 0))
            If k = 0 Then
                VoiturePrincipale2.Location = New Point(15, 340)
                v1 = 10
                v2 = 20


            End If
            If k = 1 Then
                VoiturePrincipale2.Location = New Point(15, 340)
                v1 = 20
                v2 = 10

            End If

        End If

    End Sub

    ''' <summary>
    ''' Chrono.Text holds the remaining count as text. The decrement and the comparison with 0
    ''' depend on implicit string-to-number conversion.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' Stopping Timer2 freezes the cars where they are; only BtnRejouer restarts both timers.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()

        End If
    End Sub

    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        Voiture1.Image = Bitmap.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = Bitmap.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = Bitmap.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = Bitmap.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = Bitmap.FromFile("" & item1.SubItems(4).Text & "")


        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        ' The previous looping player is stopped before it is replaced, so two sounds never
        ' overlap.
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()

        'direction à droite
        k = Int(2 * (Rnd() + 0))
        d = 500
        d1 = 500
        If k = 0 Then
            Voiture1.Location = New Point(965, 230)
            Voiture2.Location = New Point(965 + d1, 230)
            VoiturePrincipale1.Location = New Point(15, 340)
            VoiturePrincipale2.Location = New Point(15 - d, 340)

            v1 = 10
            v2 = 20
            Voiture1.Visible = True
            Voiture2.Visible = True
            Voiture3.Visible = False
        End If
        'Direction à gauche
        If k = 1 Then
            Voiture1.Location = New Point(965 + d1, 230)
            Voiture2.Location = New Point(965, 230)
            ' Unlike the load setup, k = 1 here puts VoiturePrincipale1 at -485 and
            ' VoiturePrincipale2 at 15.
            VoiturePrincipale1.Location = New Point(15 - d, 340)
            VoiturePrincipale2.Location = New Point(15, 340)

            v1 = 20
            v2 = 10
            Voiture1.Visible = True
            Voiture2.Visible = True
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
