' A two-lane car-dodging game form. On load it reads two pipe-separated lists, ListView1 for image
' paths and ListView2 for sound paths, picks a random row from each, and starts a looping
' background sound. Timer2 drives play: it slides the one visible oncoming car left and scores a
' point when the car leaves the screen. If the car overlaps the player it subtracts a point and
' plays a crash sound, and after either event it redraws the images, picks a new lane and respawns
' the car. Timer1 counts Chrono down and ends the round, the arrow keys switch the player's lane,
' and BtnRejouer resets everything, with all handlers sharing k, v, item1, item2 and Son.
Imports AxAcroPDFLib
Imports System.IO
Imports AxWMPLib

Public Class JeuxVoitureN2


    ''' <summary>
    ''' Looping background player, kept in a field so the crash, end-of-round, replay and closing
    ''' code can all stop it.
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
    ''' Current lane: 0 is the top lane (y 230, Voiture1 shown) and 1 the bottom lane (y 340,
    ''' Voiture2 shown); Timer2 moves only the car matching it.
    ''' </summary>
    Private k As Double
    Private k1 As Double
    Private k2 As Double
    Private k3 As Double
    Private k4 As Double
    Private k5 As Double
    Private m As Double
    Private n As Double
    ''' <summary>
    ''' Random 0 to 3 drawn at round start; only decides whether the first car starts one step
    ''' closer.
    ''' </summary>
    Private p As Double
    Private m1 As Double
    Private n1 As Double
    Private p1 As Double
    Private arrangement As Double
    Private chronometre As Double

    Private chemin As String
    ''' <summary>
    ''' Random row indices into ListView1 (i) and ListView2 (i1).
    ''' </summary>
    Private i, i1 As Integer
    ''' <summary>
    ''' Pixels the active car moves per Timer2 tick; set to 40 on load and on replay.
    ''' </summary>
    Private v As Integer
    ''' <summary>
    ''' item1 is a ListView1 row (fields 0 to 2 car images, field 3 the player's image); item2 is a
    ''' ListView2 row (field 0 looping sound, field 1 crash sound).
    ''' </summary>
    Private item1, item2 As ListViewItem
    ''' <summary>
    ''' Field initializers run before any code assigns chemin, so &amp; treats the Nothing as empty
    ''' and the path starts with the backslash.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    Private Sub JeuxVoitureN2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        '# Charger les images #################################################


        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Both lists must be filled here, before rows are drawn below; if a file cannot be read
        ' the fill function returns False, the list stays empty and Items(i) below throws.
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|")

        Timer1.Start()
        Timer2.Start()


        ' Only the Chrono label's text is counted down later; this field just supplies the
        ' starting 120.
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"

        '# Voitures ##########################################################
        Randomize()
        'choisir le premier niveau
        'appele du premier dessin
        i = ListView1.Items.Count
        'effectuer un appel sur le dessin
        i = Int(i * (Rnd() + 0))


        ' Rnd is below 1, so Int(count * Rnd) runs from 0 to count - 1; with 4 rows and Rnd 0.62
        ' it gives Int(2.48) = 2.
        item1 = ListView1.Items(i)

        ' Columns 0 to 3 of the chosen row must hold readable image files, or FromFile throws and
        ' the rest of Load is skipped.
        Voiture1.Image = Image.FromFile("" & item1.SubItems.Item(0).Text & "")
        Voiture2.Image = Image.FromFile("" & item1.SubItems.Item(1).Text & "")
        Voiture3.Image = Image.FromFile("" & item1.SubItems.Item(2).Text & "")
        VoiturePrincipale1.Image = Image.FromFile("" & item1.SubItems.Item(3).Text & "")


        'choisir les sons 
        'appele du premier dessin
        i1 = ListView2.Items.Count
        'effectuer un appel sur le dessin
        i1 = Int(i1 * (Rnd() + 0))

        item2 = ListView2.Items(i1)

        Son = New System.Media.SoundPlayer("" & item2.SubItems.Item(0).Text & "")
        ' Keeps playing until Stop is called on this player.
        Son.PlayLooping()


        ' Int(2 * Rnd) is 0 or 1, choosing the lane; the player is placed in the same lane so the
        ' first car heads straight at it.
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

        ' The shift happens when p is 0 or 1 in the top lane or 2 or 3 in the bottom lane, half of
        ' the draws; for example k = 1, p = 3 starts Voiture2 at 925 instead of 965.
        p = Int(4 * (Rnd() + 0))

        '## La voiture peut arriver devant le joueur ############################################################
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

    ''' <summary>
    ''' Up and Down snap the player to the top or bottom lane's y while x stays 15; the Left and
    ''' Right branches do nothing.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '## le joueur monte dessus #############################################################################
        If e.KeyCode = Keys.Up Then
            VoiturePrincipale1.Location = New Point(15, 230)
        ElseIf e.KeyCode = Keys.Down Then
            VoiturePrincipale1.Location = New Point(15, 340)
        ElseIf e.KeyCode = Keys.Left Then

        ElseIf e.KeyCode = Keys.Right Then
        End If

    End Sub
    ''' <summary>
    ''' Reads the file line by line, splits each line on the pipe character and adds one ListView1
    ''' row per line. It returns True once reading ends; any exception is swallowed and gives False,
    ''' keeping rows already added. Load passes both arguments, and the separator is overwritten
    ''' anyway.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean


        Dim arrSplittedText() As String
        Dim arr As ArrayList = New ArrayList
        Dim itmX As ListViewItem
        Dim objReader As System.IO.StreamReader
        Dim sLine As String
        Dim retVal As Boolean = False

        Try

            sLine = ""

            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is opened before the File.Exists test, so a missing file raises here and
            ' goes straight to the Catch.
            objReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then

                        ' A line such as r.png|g.png|b.png|me.png yields four fields, and the new
                        ' item's SubItems 0 to 3 map to them in order; a blank line gives one
                        ' empty field.
                        arrSplittedText = sLine.Split(sSeperator)

                        itmX = New ListViewItem(arrSplittedText)
                        ListView1.Items.Add(itmX)

                    End If

                Loop Until sLine Is Nothing
                ' Reached only when every line was read without an exception.
                objReader.Close()


            End If

            retVal = True
        Catch ex As Exception

        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Same reading logic as Fill_TreeView, but it fills ListView2 and falls back to textfile2;
    ''' each row gives a looping sound in field 0 and a crash sound in field 1.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean


        Dim arrSplittedText() As String
        Dim arr As ArrayList = New ArrayList
        Dim itmX As ListViewItem
        Dim objReader As System.IO.StreamReader
        Dim sLine As String
        Dim retVal As Boolean = False

        Try

            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then

                        arrSplittedText = sLine.Split(sSeperator)

                        itmX = New ListViewItem(arrSplittedText)
                        ListView2.Items.Add(itmX)

                    End If

                Loop Until sLine Is Nothing
                objReader.Close()


            End If

            retVal = True
        Catch ex As Exception

        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Each tick moves the active car, then handles a car that has passed, then a collision, and
    ''' finally adds the score-based extra step, in that order.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        '## les voitures passent #######################################################################################################################################################
        If k = 0 Then
            Voiture1.Left = Voiture1.Left - v
        End If
        If k = 1 Then
            Voiture2.Left = Voiture2.Left - v
        End If
        '####################################################################################################################
        'voitures avec des intervalles soit de la voiture 1 à droite soit de la voiture 2
        '####################################################################################################################
        If Voiture1.Left < -110 Then
            ' Once the car is fully past the left edge it respawns at 965 and takes one step,
            ' ending at 925.
            Voiture1.Location = New Point(965, 230)
            Voiture1.Left = Voiture1.Left - v


            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            ' Only columns 0 to 2 are reloaded here, so the player's image stays the same until
            ' replay.
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture1, "" & item1.SubItems.Item(0).Text & "")
            RemplacerImage(Voiture2, "" & item1.SubItems.Item(1).Text & "")
            RemplacerImage(Voiture3, "" & item1.SubItems.Item(2).Text & "")


            'sons
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))

            ' A new sound row is drawn but Son is not restarted, so the old loop keeps playing
            ' while the next crash uses this row's field 1.
            item2 = ListView2.Items(i1)

            ' The new lane is drawn independently; the player is not moved.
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

            ' The label text is converted to a number, incremented and stored back, so "3" becomes
            ' "4"; non-numeric text throws.
            Points.Text = Points.Text + 1
        End If

        ' Same respawn and scoring as above, for the bottom-lane car.
        If Voiture2.Left < -110 Then

            Voiture2.Location = New Point(965, 340)
            Voiture2.Left = Voiture2.Left - v

            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture1, "" & item1.SubItems.Item(0).Text & "")
            RemplacerImage(Voiture2, "" & item1.SubItems.Item(1).Text & "")
            RemplacerImage(Voiture3, "" & item1.SubItems.Item(2).Text & "")

            'sons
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


        '## déplacement du joueur et des voitures  #################################################################################################################################
        If Math.Abs(VoiturePrincipale1.Location.X - Voiture1.Location.X) < 130 And Math.Abs(VoiturePrincipale1.Location.Y - Voiture1.Location.Y) < 90 Then
            ' Crashes can push the score below zero.
            Points.Text = Points.Text - 1
            If Son IsNot Nothing Then Son.Stop()
            Dim song2 As New System.Media.SoundPlayer("" & item2.SubItems.Item(1).Text & "")
            ' PlaySync blocks the UI thread until the crash sound ends, so no timer ticks or keys
            ' are processed meanwhile.
            song2.PlaySync()

            Voiture1.Location = New Point(965, 230)
            Voiture1.Left = Voiture1.Left - v


            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture1, "" & item1.SubItems.Item(0).Text & "")
            RemplacerImage(Voiture2, "" & item1.SubItems.Item(1).Text & "")
            RemplacerImage(Voiture3, "" & item1.SubItems.Item(2).Text & "")

            'sons
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))

            item2 = ListView2.Items(i1)
            ' The previous loop was stopped above, and the field now points to a new player on the
            ' newly drawn row.
            Son = New System.Media.SoundPlayer("" & item2.SubItems.Item(0).Text & "")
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

        ' Same collision handling for the bottom-lane car.
        If Math.Abs(VoiturePrincipale1.Location.X - Voiture2.Location.X) < 130 And Math.Abs(VoiturePrincipale1.Location.Y - Voiture2.Location.Y) < 90 Then
            Points.Text = Points.Text - 1
            If Son IsNot Nothing Then Son.Stop()
            Dim song3 As New System.Media.SoundPlayer("" & item2.SubItems.Item(1).Text & "")
            song3.PlaySync()
            Voiture2.Location = New Point(965, 340)

            Voiture2.Left = Voiture2.Left - v

            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            RemplacerImage(Voiture1, "" & item1.SubItems.Item(0).Text & "")
            RemplacerImage(Voiture2, "" & item1.SubItems.Item(1).Text & "")
            RemplacerImage(Voiture3, "" & item1.SubItems.Item(2).Text & "")

            'sons
            i1 = ListView2.Items.Count
            i1 = Int(i1 * (Rnd() + 0))

            item2 = ListView2.Items(i1)

            Son = New System.Media.SoundPlayer("" & item2.SubItems.Item(0).Text & "")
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

        '#############################################################################################################################################
        '## Augmenter la vitesse au fur et à mesure du temps ########################################################################################
        '#############################################################################################################################################
        If Points.Text >= 5 And k = 0 Then
            ' The label text is compared numerically. From a score of 5, each tick adds a further
            ' v - 10 = 30 pixels, 70 in total; the later ElseIf tests are only reached below 5,
            ' where they fail, so higher scores keep this speed.
            Voiture1.Left = Voiture1.Left - v + 10
        ElseIf Points.Text >= 10 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v + 10
        ElseIf Points.Text >= 15 And k = 0 Then
            Voiture1.Left = Voiture1.Left - v + 10
        End If

        If Points.Text >= 5 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v + 10
        ElseIf Points.Text >= 10 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v + 10
        ElseIf Points.Text >= 15 And k = 1 Then
            Voiture2.Left = Voiture2.Left - v + 10
        End If


    End Sub

    ''' <summary>
    ''' Each tick converts Chrono's text to a number, lowers it by one and writes it back; from 120
    ''' the round ends on the 120th tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '## Chronometre ###############################################################################################################################################
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            Timer1.Stop()
            Timer2.Stop()

            Enoncer.Text = "Game Over, you have " & Points.Text & " points"

            ' The test is strictly greater than 5, so a score of exactly 5 shows ImageRater.
            If Points.Text > 5 Then
                ImageTrouver.Visible = True
            Else
                ImageRater.Visible = True
            End If

            ' Silences the background loop at the end of the round.
            If Son IsNot Nothing Then Son.Stop()

        End If

    End Sub

    ''' <summary>
    ''' Repeats the Load setup, but also stops the old sound first, resets the message and end
    ''' images, and reloads images through RemplacerImage. The timers start first, but their ticks
    ''' run on the UI thread, so none fires before this handler returns.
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
        '# Voitures ##########################################################
        Randomize()
        'choisir le premier niveau
        'appele du premier dessin
        i = ListView1.Items.Count

        'effectuer un appel sur le dessin
        i = Int(i * (Rnd() + 0))

        item1 = ListView1.Items(i)
        RemplacerImage(Voiture1, "" & item1.SubItems.Item(0).Text & "")
        RemplacerImage(Voiture2, "" & item1.SubItems.Item(1).Text & "")
        RemplacerImage(Voiture3, "" & item1.SubItems.Item(2).Text & "")
        RemplacerImage(VoiturePrincipale1, "" & item1.SubItems.Item(3).Text & "")


        i1 = ListView2.Items.Count

        'effectuer un appel sur le dessin
        i1 = Int(i1 * (Rnd() + 0))


        item2 = ListView2.Items(i1)

        ' Stops the previous player before the field is replaced by the new one.
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems.Item(0).Text & "")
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

        '## La voiture peut arriver devant le joueur ############################################################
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

    ''' <summary>
    ''' Stops movement and countdown together, leaving positions and score as they are so
    ''' Label2_Click can resume the round.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Timer1.Stop()
        Timer2.Stop()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Timer1.Start()
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Stops the looping background sound when the form closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub
End Class
