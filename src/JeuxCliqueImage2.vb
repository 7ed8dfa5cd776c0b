' Runs a timed picture quiz on a form. Rows read from a pipe-separated text file fill ListView1,
' and each round picks one row at random, shows its first field as the question and passes its
' next three fields to RemplacerImage for Photo1, Photo2 and Photo3. The three pictures are then
' moved among three fixed screen positions, so the scoring picture is not always in the same
' place. Clicking Photo2 adds a point, clicking Photo1 or Photo3 removes one, and either click
' starts a new round at once. Timer1 counts Chrono down from chronometre, and at zero the pictures
' stay disabled until BtnSuivant resets the score and the countdown.
Imports System.IO
Public Class JeuxCliqueImage2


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
    ''' <summary>
    ''' Starting value of the countdown, set to 120 in Load and copied back into Chrono each time
    ''' BtnSuivant restarts a game; the ticks themselves are counted in Chrono.Text, not here.
    ''' </summary>
    Dim chronometre As Double
    ''' <summary>
    ''' Row index for the current round, drawn as Int(count * Rnd()) so that it falls between 0 and
    ''' count - 1.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Prefix for the questions file path; it is placed in front of the relative "\SYVEBEX\..."
    ''' part both in textfile1 and in Load.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Row chosen for the current round; Fill_TreeView also uses it as a scratch variable while
    ''' adding rows, and each new round overwrites it.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' Built once when the form is constructed, so it holds whatever chemin contains at that
    ''' moment; Fill_TreeView falls back to it only when handed an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\CliqueMoi2.txt"

    ''' <summary>
    ''' Sets up the first game: loads the questions and closes the form if that fails, clears the
    ''' feedback controls, starts both timers with Chrono at 120, zeroes the score and draws the
    ''' first round.
    ''' </summary>
    Private Sub JeuxCliqueImage2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Fill_TreeView returns False only when reading throws, for instance when the file is
        ' missing, because the StreamReader constructor fails before File.Exists is checked.
        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\CliqueMoi2.txt") Then
            MessageBox.Show("Impossible de lire le fichier des questions.", Me.Text)
            Me.Close()
            Exit Sub
        End If
        ' The feedback for a right or wrong pick and the time-up label start hidden; the click
        ' handlers show one pair after each answer.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"
        ' Seeds Rnd from the system timer, so each launch draws a different sequence of rows and
        ' layouts.
        Randomize()
        i = Me.ListView1.Items.Count
        ' Example: with 12 rows and Rnd() = 0.58, Int(6.96) gives index 6; Rnd() is below 1, so
        ' the result never reaches Items.Count.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' Every row needs at least four fields. SubItems(0) is the question text, and SubItems(1)
        ' to (3) are handed to Photo1, Photo2 and Photo3 in that order, so the scoring picture
        ' must be the third field of the line.
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        ' k is 0 to 4. With A = (17,262), B = (303,45) and C = (579,251), the blocks place
        ' Photo1/Photo2/Photo3 at A/B/C, B/A/C, B/C/A, C/B/A and C/A/B. Photo2 therefore lands on
        ' B when k is 0 or 3, on A when k is 1 or 4, and on C only when k is 2.
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(17, 262)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(579, 251)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(303, 45)
        End If
        ' The restart button stays off during play; Timer1_Tick turns it on when the countdown
        ' reaches zero.
        BtnSuivant.Enabled = False
    End Sub


    ''' <summary>
    ''' Appends one ListViewItem per line of the file to ListView1 and returns True once the loop
    ''' finishes; any exception is swallowed and leaves the result at False. The list is not cleared
    ''' first, so rows accumulate if this runs again.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Reads data from text file and fills the list ...
        Dim myLine() As String
        Dim alList As ArrayList = New ArrayList
        Fill_TreeView = False
        Try
            Dim sLine As String = ""
            ' Only an empty path switches to textfile1; the call in Load always passes a non-empty
            ' one.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passes, lines are always split on the pipe character.
            sSeperator = "|"
            Dim oRead As System.IO.StreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    sLine = oRead.ReadLine
                    If Not sLine Is Nothing Then
                        ' Example: the line "Question|a|b|c" becomes an item whose Text is
                        ' "Question" with subitems "a", "b" and "c", so SubItems(0) through (3)
                        ' line up with the four fields.
                        myLine = sLine.Split(sSeperator)
                        item1 = New ListViewItem(myLine)
                        ListView1.Items.Add(item1)
                    End If
                Loop Until sLine Is Nothing
                oRead.Close()
            End If
            ' Reached only after a read that did not throw; when the file exists, the reader has
            ' already been closed by this point.
            Fill_TreeView = True
            Exit Function
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The correct pick: shows the found feedback, adds a point and at once draws a new round with
    ''' a fresh layout, using the same steps as Load.
    ''' </summary>
    Private Sub Photo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Photo2.Click
        ImageTrouver.Visible = True
        TexteTrouver.Visible = True
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' Points.Text is a string, but with late-bound conversion the + adds numerically, so "3"
        ' becomes "4" rather than "31".
        Points.Text += 1
        Randomize()
        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(17, 262)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(579, 251)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(303, 45)
        End If
    End Sub

    ''' <summary>
    ''' Handles both Photo1 and Photo3, the two pictures that cost a point; it shows the missed
    ''' feedback and then draws the next round exactly as a correct pick does.
    ''' </summary>
    Private Sub Photo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Photo1.Click, Photo3.Click
        ImageRater.Visible = True
        TexteRater.Visible = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' Subtracts numerically from the text with no lower bound, so the score can drop below
        ' zero, for example "0" becomes "-1".
        Points.Text -= 1
        Randomize()

        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(17, 262)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(579, 251)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(303, 45)
        End If
    End Sub

    ''' <summary>
    ''' Each tick removes one from the displayed countdown; the time one tick takes is Timer1's
    ''' Interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' The comparison converts Chrono.Text to a number. At zero both timers stop and the
        ' pictures are disabled, so no click can change the score shown in the Game Over message
        ' until BtnSuivant turns them back on.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            Photo1.Enabled = False
            Photo2.Enabled = False
            Photo3.Enabled = False
            BtnSuivant.Enabled = True
            Question.Text = "Game Over, tu as " & Points.Text & " points"
        End If
    End Sub

    ''' <summary>
    ''' Starts a new game: turns the pictures back on, resets the feedback, restarts both timers,
    ''' restores the countdown from chronometre and zeroes the score before drawing a round. It
    ''' reuses the rows already in ListView1 rather than reading the file again.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Photo1.Enabled = True
        Photo2.Enabled = True
        Photo3.Enabled = True
        BtnSuivant.Enabled = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Timer2.Start()
        Chrono.Text = chronometre
        Points.Text = "0"

        ' Same round draw as in Load and the picture handlers: a random row, its images, the
        ' question text and one of the five layouts chosen by k.
        Randomize()
        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(17, 262)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(579, 251)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(303, 45)
            Photo2.Location = New System.Drawing.Point(579, 251)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(303, 45)
            Photo3.Location = New System.Drawing.Point(17, 262)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(579, 251)
            Photo2.Location = New System.Drawing.Point(17, 262)
            Photo3.Location = New System.Drawing.Point(303, 45)
        End If

    End Sub

End Class
