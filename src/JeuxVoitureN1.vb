Imports System.IO

Public Class JeuxVoitureN1

    Private Son As System.Media.SoundPlayer
    'Declaration variables de positions
    Dim a As Double
    Dim b As Double
    Dim c As Double
    Dim d As Double
    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double
    Dim a2 As Double
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double
    Dim a3 As Double
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double
    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double

    Dim k As Double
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
    Dim i As Integer
    Dim i1 As Integer
    Dim v As Integer

    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' chemin is Nothing when these fields initialise, so the path starts with "\" and resolves
    ''' from the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    Private Sub JeuxVoitureN1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Define questions when Load
        Me.Text = My.Application.Info.AssemblyName
        ' Both lists must be filled before the random picks below, which index into them.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|")

        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"

        'Randomize : par le vbmath on retourne de nouvelles valeurs générées aléatoirement 
        'par destination de visual basic
        Randomize()

        ' Int(count * Rnd()) picks a row index from 0 to count - 1; with 4 rows and Rnd 0.9 it
        ' gives Int(3.6) = 3. An empty JeuxVoiture.txt gives index 0, and Items(0) throws.
        i = ListView1.Items.Count
        'Generateur de valeur aléatoires : random generator
        i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

        ' Each data row holds four image paths split on "|": the car for the top lane, the car for
        ' the bottom lane, a third car, then the player's car.
        Voiture1.Image = Image.FromFile("" & item1.SubItems(0).Text + "")
        Voiture2.Image = Image.FromFile("" & item1.SubItems(1).Text + "")
        Voiture3.Image = Image.FromFile("" & item1.SubItems(2).Text + "")
        VoiturePrincipale1.Image = Image.FromFile("" & item1.SubItems(3).Text + "")

        ' Sound rows need two paths: field 0 loops as background music, and field 1 plays on a
        ' crash.
        i1 = ListView2.Items.Count
        'Generateur de valeur aléatoires : random generator
        i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

        ' Create a new SoundPlayer and play with looping
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text + "")
        Son.PlayLooping()

        ' k is the lane of the single oncoming car, 0 for y 230 and 1 for y 340. The player starts
        ' in that same lane, and Voiture3 is always hidden.
        k = Int((2 * (Rnd() + 0)))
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

        v = 10
        ' p runs from 0 to 3. Only p 0 or 1 with lane 0, or p 2 or 3 with lane 1, moves the car
        ' one step of v early, so about half the starts begin 10 px closer.
        p = Int((4 * (Rnd() + 0)))

        If p = 0 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If

        If p = 1 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If


        If p = 2 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If
        If p = 3 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Up puts the player in the top lane (y 230) and Down in the bottom lane (y 340). These
        ' match the lane y values of Voiture1 and Voiture2, which the collision test relies on.
        If e.KeyCode = Keys.Up Then
            VoiturePrincipale1.Location = New Point(15, 230)
        ElseIf e.KeyCode = Keys.Down Then
            VoiturePrincipale1.Location = New Point(15, 340)
        ElseIf e.KeyCode = Keys.Left Then
        ElseIf e.KeyCode = Keys.Right Then
        Else
            'NOT SUPOSED AT HERE
        End If
    End Sub

    'Methode pour remplir le treeview à partir d'un fichier
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim La As ArrayList = New ArrayList()
        Dim bRempli As Boolean = False
        Dim item As ListViewItem  'déclaration de la variable item

        Dim s() As String
        Dim l As String
        Dim objWriter As StreamReader
        'Try : premet de forcer les choses en cas de pb grâce au catch
        Try
            l = ""
            'verifier si vide (\ treeview) ou n'est pas mis donc ne pas ajouter de charactères  
            If Len(sPath) = 0 Then sPath = textfile1
            'l'espace entre vote point
            sSeperator = "|"
            ' The reader opens before the existence check, so a missing file throws into the Catch
            ' and the function returns False with ListView1 left empty.
            objWriter = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                'Available able the future to add the column name in header

                Do
                    l = objWriter.ReadLine()
                    If Not l Is Nothing Then
                        ' Every line becomes one row: its first field is the row text and the rest
                        ' become SubItems, so field n is SubItems(n).
                        s = l.Split(sSeperator)
                        item = New ListViewItem(s)
                        ListView1.Items.Add(item)
                    End If
                Loop While Not l Is Nothing

                objWriter.Close()
            End If

            bRempli = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRempli

    End Function

    'Methode pour remplir le treeview à partir d'un fichier
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim La As ArrayList = New ArrayList()
        Dim bRempli As Boolean = False
        Dim item As ListViewItem  'déclaration de la variable item

        Dim s() As String
        Dim l As String
        Dim objWriter As StreamReader
        'Try : premet de forcer les choses en cas de pb grâce au catch
        Try
            l = ""
            'verifier si vide (\ treeview) ou n'est pas mis donc ne pas ajouter de charactères  
            If Len(sPath) = 0 Then sPath = textfile2
            'l'espace entre vote point
            sSeperator = "|"
            objWriter = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                'Available able the future to add the column name in header

                Do
                    l = objWriter.ReadLine()
                    If Not l Is Nothing Then
                        s = l.Split(sSeperator)
                        item = New ListViewItem(s)
                        ListView2.Items.Add(item)
                    End If
                Loop While Not l Is Nothing

                objWriter.Close()
            End If

            bRempli = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bRempli

    End Function

    ''' <summary>
    ''' Timer2 keeps the Windows Forms default interval of 100 ms. At v = 10 px per tick, a car
    ''' needs about 108 ticks, roughly 11 s, to go from x 965 to past -110.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        'Linitation and random appearing
        If (k = 0) Then
            Voiture1.Left = Voiture1.Left - v
        End If

        If (k = 1) Then
            Voiture2.Left = Voiture2.Left - v
        End If

        'repositionning the first column
        If (Voiture1.Left < -110) Then
            ' Reached once Voiture1 is past x -110, with all but 10 px off the left edge. That
            ' counts as a dodge: a new row and lane are drawn and the score goes up by one. The
            ' score lives only in Points.Text, which VB converts to a number for + 1, so that text
            ' must stay numeric.
            Voiture1.Location = New Point(965, 230)
            Voiture1.Left = Voiture1.Left - v

            Randomize()

            i = ListView1.Items.Count
            'Generateur de valeur aléatoires : random generator
            i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

            RemplacerImage(Voiture1, "" & item1.SubItems(0).Text + "")
            RemplacerImage(Voiture2, "" & item1.SubItems(1).Text + "")
            RemplacerImage(Voiture3, "" & item1.SubItems(2).Text + "")

            i1 = ListView2.Items.Count
            'Generateur de valeur aléatoires : random generator
            i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

            k = Int((2 * (Rnd() + 0)))
            'decompte pour definir ou va apprarere la moto correspondant au kew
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

            'Redefining the score
            Points.Text = (Points.Text + 1)

        End If

        'repositionning the second column
        If (Voiture2.Left < -110) Then
            ' Same dodge handling for the bottom-lane car.
            Voiture2.Location = New Point(965, 340)

            Voiture2.Left = Voiture2.Left - 10

            Randomize()

            i = ListView1.Items.Count
            'Generateur de valeur aléatoires : random generator
            i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

            RemplacerImage(Voiture1, "" & item1.SubItems(0).Text + "")
            RemplacerImage(Voiture2, "" & item1.SubItems(1).Text + "")
            RemplacerImage(Voiture3, "" & item1.SubItems(2).Text + "")

            i1 = ListView2.Items.Count
            'Generateur de valeur aléatoires : random generator
            i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

            k = Int((2 * (Rnd() + 0)))
            'decompte pour definir ou va apprarere la moto correspondant au kew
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

            'Redefining the score
            Points.Text = (Points.Text + 1)

        End If

        ' A hit needs the top-left corners of two 120 x 90 cars within 130 px across and 90 px
        ' down. The lanes sit 110 px apart, so only a car in the player's lane can collide. For
        ' example, a player at x 15 and a car at x 140 differ by 125, which is under 130 and
        ' counts as a crash.
        If ((Math.Abs(VoiturePrincipale1.Location.X - Voiture1.Location.X) < 130) And (Math.Abs(VoiturePrincipale1.Location.Y - Voiture1.Location.Y) < 90)) Then

            ' A crash takes one point off, so the score can go below zero.
            Points.Text = (Points.Text - 1)

            ' The crash sound cuts off the looping background sound (one sound plays at a time), which
            ' is why the loop is restarted below once the next sound row is drawn.
            If Son IsNot Nothing Then Son.Stop()
            Dim player2 As New System.Media.SoundPlayer("" & item2.SubItems(1).Text + "")
            player2.PlaySync()

            'Randomly repositioning
            Voiture1.Location = New Point(965, 230)

            Voiture1.Left = Voiture1.Left - v


            Randomize()

            i = ListView1.Items.Count
            'Generateur de valeur aléatoires : random generator
            i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

            RemplacerImage(Voiture1, "" & item1.SubItems(0).Text + "")
            RemplacerImage(Voiture2, "" & item1.SubItems(1).Text + "")
            RemplacerImage(Voiture3, "" & item1.SubItems(2).Text + "")

            i1 = ListView2.Items.Count
            'Generateur de valeur aléatoires : random generator
            i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

            ' Restarts the background loop with the newly drawn sound row after the crash sound.
            Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text + "")
            Son.PlayLooping()

            k = Int((2 * (Rnd() + 0)))
            'decompte pour definir ou va apprarere la moto correspondant au kew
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
        'same for the column 2

        If ((Math.Abs(VoiturePrincipale1.Location.X - Voiture2.Location.X) < 130) And (Math.Abs(VoiturePrincipale1.Location.Y - Voiture2.Location.Y) < 90)) Then

            Points.Text = (Points.Text - 1)

            If Son IsNot Nothing Then Son.Stop()
            Dim player3 As New System.Media.SoundPlayer("" & item2.SubItems(1).Text + "")
            player3.PlaySync()

            'Randomly repositioning
            Voiture2.Location = New Point(965, 340)

            Voiture2.Left = Voiture2.Left - v

            Randomize()

            i = ListView1.Items.Count
            'Generateur de valeur aléatoires : random generator
            i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

            RemplacerImage(Voiture1, "" & item1.SubItems(0).Text + "")
            RemplacerImage(Voiture2, "" & item1.SubItems(1).Text + "")
            RemplacerImage(Voiture3, "" & item1.SubItems(2).Text + "")

            i1 = ListView2.Items.Count
            'Generateur de valeur aléatoires : random generator
            i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

            Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text + "")
            Son.PlayLooping()

            k = Int((2 * (Rnd() + 0)))
            'decompte pour definir ou va apprarere la moto correspondant au kew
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

    End Sub

    ''' <summary>
    ''' Timer1 ticks every 1000 ms and the countdown lives in Chrono.Text, so 120 gives a two-minute
    ''' round.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Display the time when the game is load
        Chrono.Text = Chrono.Text - 1
        ' At zero both timers stop, which freezes the cars. More than 5 points, that is 6 or more,
        ' shows the reward image; otherwise the failure image shows.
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
    ''' Replay resets the clock, score, message and images, and draws a fresh row, lane and sound
    ''' the same way Load does, without rereading the files.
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
        'Randomize : par le vbmath on retourne de nouvelles valeurs générées aléatoirement 
        'par destination de visual basic
        Randomize()

        i = ListView1.Items.Count
        'Generateur de valeur aléatoires : random generator
        i = Int(i * (Rnd() + 0)) : item1 = ListView1.Items(i)

        RemplacerImage(Voiture1, "" & item1.SubItems(0).Text + "")
        RemplacerImage(Voiture2, "" & item1.SubItems(1).Text + "")
        RemplacerImage(Voiture3, "" & item1.SubItems(2).Text + "")
        RemplacerImage(VoiturePrincipale1, "" & item1.SubItems(3).Text + "")

        i1 = ListView2.Items.Count
        'Generateur de valeur aléatoires : random generator
        i1 = Int(i1 * (Rnd() + 0)) : item2 = ListView2.Items(i1)

        ' Create a new SoundPlayer and play with looping
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text + "")
        Son.PlayLooping()

        k = Int((2 * (Rnd() + 0)))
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

        v = 10
        p = Int((4 * (Rnd() + 0)))

        If p = 0 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If

        If p = 1 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If

        If p = 2 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If

        If p = 3 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Stop()
        Timer2.Stop()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Start()
        Timer2.Start()
    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Same stop on close so the looping sound does not outlast the form.
        If Son IsNot Nothing Then Son.Stop()
    End Sub

End Class
