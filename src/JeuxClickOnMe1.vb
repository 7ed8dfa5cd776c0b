' Runs a timed picture quiz whose data comes from a pipe-separated text file that Fill_TreeView
' loads into ListView1, one row per question with the question text, three image paths and a sound
' path. Each round picks a random row, shows its three pictures, plays its sound and stacks the
' pictures in one of five vertical orders while Timer2 slides them to the right. Clicking Photo2
' scores a point and clicking Photo1 or Photo3 loses one, and either click starts the next round
' at once. Timer1 counts Chrono down from chronometre; at zero both timers stop, the pictures are
' disabled, and BtnSuivant restarts the game with the score cleared.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Math
Imports System.Drawing.Color
Public Class JeuxClickOnMe1
    Dim a As Double, b As Double, c As Double, d As Double
    Dim a1 As Double, b1 As Double, c1 As Double, d1 As Double
    Dim a2 As Double, b2 As Double, c2 As Double, d2 As Double
    Dim a3 As Double, b3 As Double, c3 As Double, d3 As Double
    Dim x As Double, y As Double, z As Double, dx As Double, dy As Double, dz As Double
    Dim k As Double, k1 As Double, k2 As Double, k3 As Double, k4 As Double, k5 As Double
    Dim m As Double, n As Double, p As Double
    Dim m1 As Double, n1 As Double, p1 As Double
    ''' <summary>
    ''' chronometre keeps the starting count of 120 while Chrono.Text holds the live countdown, so
    ''' BtnSuivant can restore the start value.
    ''' </summary>
    Dim arrangement As Double, chronometre As Double
    ''' <summary>
    ''' i is reused by every round as the index of the chosen ListView1 row; chemin is the prefix of
    ''' the data-file path.
    ''' </summary>
    Dim i As Integer, chemin As String
    Dim item1 As ListViewItem, item2 As ListViewItem
    ''' <summary>
    ''' This initializer runs when the form is constructed, so it uses whatever chemin holds at that
    ''' moment; Fill_TreeView only falls back to it when handed an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\ClickOnMe1.txt"

    Private Sub JeuxClickOnMe1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' When loading fails the form closes, and the Return keeps the rest of the handler from
        ' picking a row out of an unfilled list.
        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\ClickOnMe1.txt", "|") Then
            Me.Close()
            Return
        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""

        ' Timer1 drives the countdown and Timer2 the sideways drift; both run until Timer1 sees
        ' Chrono reach zero.
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre
        ' The score lives in Points.Text as text; the click handlers add and subtract numbers on
        ' it through Visual Basic's implicit string-to-number conversion.
        Points.Text = 0
        Randomize()
        i = Me.ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int gives a row index from 0 to Count - 1; with 4 rows
        ' and Rnd = 0.8, 4 × 0.8 = 3.2 and row 3 is chosen.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        ' SubItems 1 to 3 are the picture paths for Photo1 to Photo3; the picture from SubItems(2)
        ' lands in Photo2, the one scored as correct.
        Photo1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = System.Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = System.Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")
        Dim Interro1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        ' Play returns without waiting for the sound to finish, so the round is laid out while the
        ' question is heard.
        Interro1.Play()
        ' k is a whole number from 0 to 4, selecting one of five fixed top-to-bottom orders of the
        ' three pictures.
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            ' Every order puts all pictures at x = 12, so Timer2's drift always restarts from the
            ' left edge.
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 50)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 340)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
        ' The restart button stays disabled until Timer1 ends the game.
        BtnSuivant.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills ListView1 with one item per file line and returns True when no exception occurred,
    ''' even for an empty file, or False after showing the exception message.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim oStreamReader As StreamReader
        Dim oarray As ArrayList
        Dim arrCurrLine As String()
        Dim sCurrLine As String
        Dim oitmSection As ListViewItem
        oarray = New ArrayList
        Dim bFilled As Boolean = False
        Try
            sCurrLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is forced to "|" here, so the value passed in has no effect.
            sSeperator = "|"

            ' get a reader based on the path passed in
            oStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sCurrLine = oStreamReader.ReadLine()
                    If Not sCurrLine Is Nothing Then
                        ' Each field becomes a column: the first is the item text and the rest are
                        ' subitems. Rounds read SubItems(0) through SubItems(4), so a line needs
                        ' at least five fields.
                        arrCurrLine = sCurrLine.Split(CChar(sSeperator))
                        oitmSection = New ListViewItem(arrCurrLine)
                        ListView1.Items.Add(oitmSection)
                    End If
                Loop Until sCurrLine Is Nothing
                oStreamReader.Close()
            End If
            ' Reached only when opening and reading raised nothing.
            bFilled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bFilled
    End Function

    ''' <summary>
    ''' Photo2 holds the correct answer: the handler shows the success feedback, adds a point and
    ''' lays out a new random question.
    ''' </summary>
    Private Sub Photo2_Click(sender As System.Object, e As System.EventArgs) Handles Photo2.Click
        ImageTrouver.Visible = True
        TexteTrouver.Visible = True
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' Points.Text "3" is read as 3, gets 1 added, and is stored back as "4".
        Points.Text += 1
        Randomize()
        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")
        Dim Interro1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Interro1.Play()
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 50)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 340)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If

    End Sub

    ''' <summary>
    ''' Handles both wrong pictures, Photo1 and Photo3, with the same penalty and the same new-round
    ''' steps as Photo2_Click.
    ''' </summary>
    Private Sub Photo1_Click(sender As System.Object, e As System.EventArgs) Handles Photo1.Click, Photo3.Click
        ImageRater.Visible = True
        TexteRater.Visible = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' No floor is applied, so repeated wrong clicks drive the score below zero, for example
        ' "0" becomes "-1".
        Points.Text -= 1
        Randomize()
        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")
        Dim Interro1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Interro1.Play()
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 50)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 340)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If

    End Sub

    ''' <summary>
    ''' Moves all three pictures one pixel right per tick, keeping their vertical order until the
    ''' next round or a wrap-around.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Photo1.Left += 1
        Photo2.Left += 1
        Photo3.Left += 1
        ' All pictures start at x = 12 and move together, so Photo1 passes 600 after 589 ticks
        ' without a click. They then jump back to x = 12 in the same order as k = 1, with Photo2
        ' on top, whatever order the round began with.
        If Photo1.Left > 600 Then
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 50)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
    End Sub
    ''' <summary>
    ''' Counts the game down one unit per tick and ends the game when the count reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decreased and stored back, so "120" becomes "119".
        Chrono.Text -= 1
        ' The comparison converts Chrono.Text to a number; reaching zero is the only exit, after
        ' which both timers stop and the count stays at 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            ' Disabling the pictures keeps late clicks from changing the final score.
            Photo1.Enabled = False
            Photo2.Enabled = False
            Photo3.Enabled = False


            BtnSuivant.Enabled = True
            ' The final score replaces the question text, so no question shows until a new round
            ' starts.
            Question.Text = "Game Over, you have " & Points.Text & " points"
        End If
    End Sub


    ''' <summary>
    ''' Starts a fresh game after Game Over: re-enables the pictures, clears the feedback, resets
    ''' the countdown and score, and lays out a new random question just as the form's Load handler
    ''' does.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click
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
        ' Restores the countdown to the stored start value of 120 rather than continuing from 0.
        Chrono.Text = chronometre
        Points.Text = 0
        Randomize()
        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")


        Dim Interro1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Interro1.Play()
        k = Int(5 * (Rnd() + 0))
        If k = 0 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 1 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 50)
            Photo3.Location = New System.Drawing.Point(12, 340)
        End If
        If k = 2 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 195)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
        If k = 3 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 50)
            Photo2.Location = New System.Drawing.Point(12, 340)
            Photo3.Location = New System.Drawing.Point(12, 195)
        End If
        If k = 4 Then
            Question.Text = item1.SubItems(0).Text
            Photo1.Location = New System.Drawing.Point(12, 340)
            Photo2.Location = New System.Drawing.Point(12, 195)
            Photo3.Location = New System.Drawing.Point(12, 50)
        End If
    End Sub
End Class
