' Runs a timed intersection exercise. On load it fills two list views from pipe-separated text
' files, picks one row of car images and one looping sound at random, and draws a scenario k from
' 0 to 7 that sets which cars are visible and the route texts. The Lancer button or the arrow keys
' start one of four movement timers. Each Tick handler moves one car 20 pixels per tick and, once
' that car passes a threshold, starts the timer of the car that goes next, so k is the shared
' state that drives the whole sequence. A countdown in Chrono ends the game at zero, and closing
' the form stops the sound.
Imports System.Media
Public Class AutoEcoleIntersection2

#Region "Variables"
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
    Private arrangement As Double 'to mix the list
#End Region


    ''' <summary>
    ''' Seeds Chrono.Text once in Load; after that the label text itself is the counter that
    ''' Timer1_Tick decrements.
    ''' </summary>
    Private chronometre As Double 'chronometer's variable

    ''' <summary>
    ''' Random row index into ListView1; i1 plays the same role for ListView2.
    ''' </summary>
    Private i As Integer
    Private i1 As Integer
    Private v1 As Integer
    Private v2 As Integer
    Private v3 As Integer
    Private v4 As Integer
    Private t1 As Integer
    ''' <summary>
    ''' Prefix joined in front of each data file path.
    ''' </summary>
    Private chemin As String
    Private item1 As ListViewItem
    Private item2 As ListViewItem
    ''' <summary>
    ''' Fallback used by Fill_TreeView when it gets an empty path; computed when the form is
    ''' constructed, from chemin's value at that time.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture2.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"
    ''' <summary>
    ''' Looping background sound; stopped when the countdown reaches zero and when the form closes.
    ''' </summary>
    Private Son As System.Media.SoundPlayer

    Private Sub AutoEcoleIntersection2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName 'windows's text's change

        ' Each loader shows the error and returns False on any read failure, and the form closes
        ' before the random picks below, since those picks index into the lists.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture2.txt", "|") Then 'allows to fill the list by choosing a file
            Me.Close()
            Exit Sub
        End If
        Me.Text = My.Application.Info.AssemblyName 'windows's text's change

        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then 'allows to fill the second list by choosing a file
            Me.Close()
            Exit Sub
        End If

        chronometre = 120  ' Chrono's time
        Chrono.Text = chronometre 'time displayed
        Timer1.Start()

        ' Seeds Rnd from the system timer so each opening of the form draws a different row, sound
        ' and scenario.
        Randomize()

#Region "List1"
        'Same as the list

        i = ListView1.Items.Count
        ' Rnd is below 1, so Int(count * Rnd) gives 0 to count-1. With 5 rows and Rnd 0.62,
        ' 5*0.62=3.1 gives row 3. An empty list gives 0, and Items(0) throws.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' The chosen row must hold at least four columns, each an image path; columns 0 to 3 go to
        ' the four cars in this order.
        VoitureHDG1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
        VoitureVHB1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        VoitureVBH1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        VoitureHGD1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")
#End Region

#Region "List2"
        'Same as the list

        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items(i1)
        ' Column 0 of the chosen sound row is the file path; PlayLooping repeats it until Stop is
        ' called.
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()

#End Region

        ' Draws one of eight scenarios, 0 to 7; for example Rnd 0.93 gives Int(7.44)=7. k stays
        ' fixed for the form's life, and each movement Tick handler and Lancer_Click branch on it.
        k = Int(8 * (Rnd() + 0))
        ' All eight branches place the cars at the same start points. They differ only in which
        ' cars are visible and in the route texts. Scenarios 0 to 3 show two cars, and scenarios 4
        ' to 7 show three and also fill Trajet3.
        If k = 0 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 10
            v2 = 20
            v3 = 10
            v4 = 20
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = False
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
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
            VoitureVHB1.Visible = False
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du bas monte tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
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
            VoitureHGD1.Visible = False
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = False
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du bas monte tout droit."
            Trajet2.Text = "La voiture de droite va tout droit."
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
            VoitureHGD1.Visible = False
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = False
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de droite va tout droit."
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
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = False
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de droite va tout droit."
            Trajet3.Text = "La voiture de gauche va tout droit."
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
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
            Trajet3.Text = "La voiture du bas monte tout droit."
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
            VoitureVHB1.Visible = False
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du bas monte tout droit."
            Trajet2.Text = "La voiture de droite va tout droit."
            Trajet3.Text = "La voiture de gauche va tout droit."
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
            VoitureHGD1.Visible = False
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de droite va tout droit."
            Trajet3.Text = "La voiture du bas monte tout droit."
        End If

    End Sub

#Region "Fill_TreeView"
    'Allows to fill the list by choosing a file

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItemsArray() As String
        Dim collItems As New ArrayList
        Dim funcReturnValue As Boolean = False

        Try
            Dim itmLoop As System.Windows.Forms.ListViewItem
            Dim oReader As IO.StreamReader
            Dim strInputLine As String = ""

            ' Load always passes a non-empty path, so this fallback applies only to other callers.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten, so every line is split on the pipe whatever
            ' the caller passes.
            sSeperator = "|"   ' allows to separate the objects in the list

            ' A missing file throws here, before the Exists test runs. The Catch then reports it
            ' and returns False with the list left empty.
            oReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Each line becomes one ListViewItem whose columns are the pipe-separated pieces
                ' in order. For example, "a.png|b.png" gives the text a.png and one subitem b.png.
                ' A blank line still adds a row with one empty column. The loop ends when ReadLine
                ' returns Nothing at end of file.
                Do
                    strInputLine = oReader.ReadLine()
                    If Not strInputLine Is Nothing Then
                        sItemsArray = strInputLine.Split((sSeperator))
                        itmLoop = New ListViewItem(sItemsArray)
                        ListView1.Items.Add(itmLoop)
                    End If
                Loop Until strInputLine Is Nothing

                oReader.Close() 'allows to close the text's file

            End If

            ' Load checks this result and closes the form when the read fails.
            funcReturnValue = True

        Catch ex As System.Exception
            ' Any exception lands here, is shown to the user, and leaves the result False.
            MessageBox.Show(ex.Message)
        End Try

        Return funcReturnValue
    End Function

#End Region

#Region "Fill_TreeView2"
    'Same as Fill_TreeView

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        ' Fills ListView2 with the sound list the same way Fill_TreeView fills ListView1, falling
        ' back to textfile2 on an empty path.
        Dim sItemsArray() As String
        Dim collItems As New ArrayList
        Dim funcReturnValue As Boolean = False

        Try
            Dim itmLoop As System.Windows.Forms.ListViewItem
            Dim oReader As IO.StreamReader
            Dim strInputLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"   ' allows to separate the objects in the list

            oReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    strInputLine = oReader.ReadLine()
                    If Not strInputLine Is Nothing Then
                        sItemsArray = strInputLine.Split((sSeperator))
                        itmLoop = New ListViewItem(sItemsArray)
                        ListView2.Items.Add(itmLoop)
                    End If
                Loop Until strInputLine Is Nothing

                oReader.Close() 'allows to close the text's file

            End If

            ' Reached only when no exception occurred; Load closes the form on False.
            funcReturnValue = True

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try

        Return funcReturnValue
    End Function

#End Region
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Generate the chronometer

        Chrono.Text -= 1 'decreases
        ' Chrono.Text is a string, so the subtraction and the comparison convert it to a number
        ' and back. The label counts 120, 119 and so on, and this branch runs once, at 0, because
        ' Timer1 stops.
        If Chrono.Text = 0 Then 'happen when the chronometer's time is equal to 0.
            Timer1.Stop() 'stop
            TimerGD.Stop()
            Trajet1.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop() 'the sound stop

        End If

    End Sub

    ''' <summary>
    ''' The new instance runs its own Load, so it draws a fresh k, image row and sound. Closing this
    ''' form first fires FormClosing, which stops the old sound.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        'allows to replay
        Dim forme As New AutoEcoleIntersection2
        Me.Close() 'close the program
        forme.Show() 'show the program
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Son IsNot Nothing Then Son.Stop() 'the sound stop

    End Sub

    ''' <summary>
    ''' Arrow keys only start a timer; whether a car moves is decided in each Tick handler from k. A
    ''' key can therefore start a timer whose handler has no branch for the current scenario, and
    ''' that timer then moves nothing.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Allows you to move according to the classic functions keys (shortcuts) 

        If e.KeyCode = Keys.Up Then
            TimerBH.Start() 'method that allows to start if you press on the key on your keyboard
        ElseIf e.KeyCode = Keys.Down Then
            TimerHB.Start()
        ElseIf e.KeyCode = Keys.Left Then
            TimerDG.Start()
        ElseIf e.KeyCode = Keys.Right Then
            TimerGD.Start()
        End If
    End Sub


    ''' <summary>
    ''' For scenarios 0, 4 and 5, VoitureHGD1 moves right on every tick from Left 270. It passes 565
    ''' at 570, after 15 ticks, then keeps moving and also starts TimerHB for the car from above.
    ''' From 270 in steps of 20, Left never equals 565, so one of the two branches runs on each
    ''' tick.
    ''' </summary>
    Private Sub TimerGD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGD.Tick
        'method that allows the principal to car move from the left to the right by choosing a random number 

        If k = 0 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        ElseIf k = 0 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
            TimerHB.Start()
        End If
        ' For scenarios 1 and 6 this car follows: it moves only while VoitureVBH1.Top is under
        ' 322, that is, after that car has crossed.
        If k = 1 And VoitureVBH1.Top < 322 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        End If
        If k = 4 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        ElseIf k = 4 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
            TimerHB.Start()
        End If
        If k = 5 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        ElseIf k = 5 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
            TimerHB.Start()
        End If
        If k = 6 And VoitureVBH1.Top < 322 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        End If
    End Sub

    Private Sub TimerHB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHB.Tick
        'method that allows the second car move from the up to the down by choosing a random number

        If k = 0 And VoitureHGD1.Left > 565 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        End If
        ' For scenarios 3, 4 and 7, VoitureVHB1 moves on every tick from Top 85. It passes 322 at
        ' 325, after 12 ticks, then keeps moving and starts TimerDG.
        If k = 3 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        ElseIf k = 3 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
            TimerDG.Start()
        End If
        If k = 4 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        ElseIf k = 4 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
            TimerDG.Start()
        End If
        If k = 5 And VoitureHGD1.Left > 565 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        End If
        If k = 7 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        ElseIf k = 7 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
            TimerDG.Start()
        End If
    End Sub

    Private Sub TimerDG_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDG.Tick
        'method that allows the second car move from the right to the left by choosing a random number

        If k = 2 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        ElseIf k = 2 And VoitureVBH1.Top < 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
            TimerBH.Start()
        End If
        ' For scenarios 3 and 4 this car follows, moving only once VoitureVHB1.Top has passed 322.
        If k = 3 And VoitureVHB1.Top > 322 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        End If
        If k = 4 And VoitureVHB1.Top > 322 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        End If
        If k = 6 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        ElseIf k = 6 And VoitureVBH1.Top < 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
            TimerBH.Start()
        End If
        If k = 7 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        ElseIf k = 7 And VoitureVBH1.Top < 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
            TimerBH.Start()
        End If
    End Sub

    Private Sub TimerBH_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBH.Tick
        'method that allows the second car move from the down to the up  by choosing a random number

        If k = 1 And VoitureVBH1.Top > 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        ElseIf k = 1 And VoitureVBH1.Top < 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
            TimerGD.Start()
        End If
        ' For scenarios 2 and 7 this car follows, moving only once VoitureHDG1.Left is under 565.
        If k = 2 And VoitureHDG1.Left < 565 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        End If
        If k = 5 And VoitureVBH1.Top > 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        ElseIf k = 5 And VoitureVBH1.Top < 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
            TimerGD.Start()
        End If
        If k = 6 And VoitureVBH1.Top > 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        ElseIf k = 6 And VoitureVBH1.Top < 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
            TimerGD.Start()
        End If
        If k = 7 And VoitureHDG1.Left < 565 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        End If
    End Sub

    ''' <summary>
    ''' Starts only the first car's timer for the scenario: TimerGD for 0 and 4, TimerBH for 1 and
    ''' 5, TimerDG for 2 and 6, TimerHB for 3 and 7. The Tick handlers then start the later cars in
    ''' turn; for example, scenario 4 runs GD, then HB, then DG.
    ''' </summary>
    Private Sub Lancer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lancer.Click
        'Start the direction (left, right, up, down)

        If k = 0 Then
            TimerGD.Start()
        End If
        If k = 1 Then
            TimerBH.Start()
        End If
        If k = 2 Then
            TimerDG.Start()
        End If
        If k = 3 Then
            TimerHB.Start()
        End If
        If k = 4 Then
            TimerGD.Start()
        End If
        If k = 5 Then
            TimerBH.Start()
        End If
        If k = 6 Then
            TimerDG.Start()
        End If
        If k = 7 Then
            TimerHB.Start()
        End If
    End Sub


End Class
