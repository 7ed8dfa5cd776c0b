' Runs a timed driving exercise on a form. Car images and a looping sound are chosen at random
' from rows read out of two pipe-separated text files into ListView1 and ListView2. Timer1 counts
' a 120-step chronometer down to zero. Click handlers set status labels for the driving checks,
' and the arrow keys change the gear or move the main car when every check holds. Timer2 raises
' the movement step while the car moves, and Timer4 and Timer5 blink the right and left
' indicators.
Imports System.Media.SoundPlayer
Imports System.IO

Public Class AutoEcoleDeplacement
    ''' <summary>
    ''' The looping player that is currently active. It is stopped when the time runs out, when the
    ''' form closes, and before replay creates a new one.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1, arrangement, chronometre As Double
    ''' <summary>
    ''' i and i1 are the indexes of the randomly chosen rows. v1 is the pixel step that each
    ''' accepted Left or Right key press moves the main car by.
    ''' </summary>
    Dim i, i1, v1, v2 As Integer
    Dim chemin As String
    ''' <summary>
    ''' item1 and item2 are the rows picked from ListView1 (car images) and ListView2 (sound).
    ''' </summary>
    Dim item1, item2 As ListViewItem
    ''' <summary>
    ''' chemin is never assigned in this class, so both paths begin at the literal "\SYVEBEX\..."
    ''' and resolve from the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"
    Private Sub AutoEcoleDeplacement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Both lists must be filled before the random picks below. A False return closes the form
        ' and exits, so no index into an empty list is attempted from here.
        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre

        Randomize()
        i = ListView1.Items.Count
        ' Rnd is in [0,1), so the index runs from 0 to Count-1. For example, with 4 rows and Rnd =
        ' 0.73, Int(2.92) gives 2. At least one row must be loaded for Items.Item(i) to succeed.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        ' Columns 0 to 4 of a car row are image file paths, so each row needs at least five
        ' fields.
        Voiture1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = System.Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = System.Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = System.Drawing.Image.FromFile("" & item1.SubItems(4).Text & "")


        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items.Item(i1)
        ' Column 0 of a sound row is the path of a wave file. PlayLooping repeats it until Stop is
        ' called.
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()
        ' On first load only the main car is placed. The other vehicles keep their designer
        ' positions until replay sets them.
        VoiturePrincipale1.Location = New Point(1, 340)

    End Sub


    ''' <summary>
    ''' Reads the file line by line, splits each line on "|" and adds one ListViewItem per line,
    ''' with the fields as columns in order. It returns True only when the whole read finishes
    ''' without an exception. New rows are appended to any items already present.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sContent() As String
        Dim arrMyData As New ArrayList
        Dim bFill As Boolean = False
        Try
            Dim item As ListViewItem
            Dim sLine As String = ""
            ' An empty argument falls back to textfile1, which holds the same path that the load
            ' handler passes.
            If Len(sPath) = 0 Then '=0 then path pass is empty
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so any other value passed in is ignored.
            ' Char.Parse needs a string of exactly one character.
            sSeperator = "|"
            ' The reader is opened before the existence test, so a missing file throws here and
            ' goes to the Catch, which shows it. The function then returns False and the list stays empty.
            Dim objStreamReader As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                '' set the listview properties
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True

                Do
                    sLine = objStreamReader.ReadLine()
                    ' ReadLine returns Nothing at end of file, which also ends the loop. A blank
                    ' line still becomes a row with one empty field.
                    If Not sLine Is Nothing Then
                        '' split the line content in to string array based on the seperator ("|")
                        sContent = sLine.Split(Char.Parse(sSeperator))
                        item = New ListViewItem(sContent)
                        '' fill the list view with parsed content.
                        Me.ListView1.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing

                objStreamReader.Close()
            End If
            ' Reached only after the read completes. Any exception above skips this, so the
            ' function returns False.
            bFill = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bFill
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but for ListView2 and the sound list. Only column 0 of each row
    ''' is used afterwards.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sContent() As String
        Dim arrMyData As New ArrayList
        Dim bFill As Boolean = False
        Try
            Dim item As ListViewItem
            Dim sLine As String = ""
            If Len(sPath) = 0 Then '=0 then path pass is empty
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim objStreamReader As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                '' set the listview properties
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True

                Do
                    sLine = objStreamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        '' split the line content in to string array based on the seperator ("|")
                        sContent = sLine.Split(Char.Parse(sSeperator))
                        item = New ListViewItem(sContent)
                        '' fill the list view with parsed content.
                        Me.ListView2.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing

                objStreamReader.Close()
            End If
            bFill = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bFill
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number and back. For example, "120" becomes 119 and is
        ' stored as "119". The round ends when the comparison with 0 succeeds.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping both timers freezes the countdown and the growth of the movement step
            ' together.
            Timer1.Stop()
            Timer2.Stop()
            Enoncer.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Repeats the setup from load, then places the vehicles at random. The lists are not reloaded,
    ''' so picks come from the rows read at load.
    ''' </summary>
    Private Sub BtnRejouer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRejouer.Click
        Timer1.Start()
        Timer2.Start()
        chronometre = 120
        Chrono.Text = chronometre

        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        Voiture1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(0).Text & "")
        Voiture2.Image = System.Drawing.Image.FromFile("" & item1.SubItems(1).Text & "")
        Voiture3.Image = System.Drawing.Image.FromFile("" & item1.SubItems(2).Text & "")
        VoiturePrincipale1.Image = System.Drawing.Image.FromFile("" & item1.SubItems(3).Text & "")
        VoiturePrincipale2.Image = System.Drawing.Image.FromFile("" & item1.SubItems(4).Text & "")


        i1 = ListView2.Items.Count
        i1 = Int(i1 * (Rnd() + 0))
        item2 = ListView2.Items.Item(i1)
        If Son IsNot Nothing Then Son.Stop()
        Son = New System.Media.SoundPlayer("" & item2.SubItems(0).Text & "")
        Son.PlayLooping()
        ' k is 0 or 1: Rnd below 0.5 gives 0, otherwise 1.
        k = Int(2 * (Rnd() + 0))

        ' d pushes one main car off the left edge and d1 pushes one other car further right. With
        ' k = 0, VoiturePrincipale1 sits at x = 15, VoiturePrincipale2 at 15 - 300 = -285,
        ' Voiture1 at 965 and Voiture2 at 1465.
        d = 300
        d1 = 500
        If k = 0 Then
            Voiture1.Location = New Point(965, 230)
            Voiture2.Location = New Point(965 + d1, 230)
            VoiturePrincipale1.Location = New Point(15, 340)
            VoiturePrincipale2.Location = New Point(15 - d, 340)
            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False

        End If

        ' Mirror of the k = 0 case: the two cars of each pair swap positions. Both branches hide
        ' the three other vehicles.
        If k = 1 Then
            Voiture1.Location = New Point(965 + d1, 230)
            Voiture2.Location = New Point(965, 230)
            VoiturePrincipale1.Location = New Point(15 - d, 340)
            VoiturePrincipale2.Location = New Point(15, 340)
            Voiture1.Visible = False
            Voiture2.Visible = False
            Voiture3.Visible = False

        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    Private Sub Embrayage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Embrayage.Click
        Embrayer.Text = "E"
    End Sub

    Private Sub Frein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frein.Click
        Freiner.Text = "Oui"
    End Sub

    Private Sub Ceinture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ceinture.Click
        Ceinturer.Text = "Oui"
    End Sub

    Private Sub Retroviseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Retroviseur.Click
        Retroviser.Text = "Oui"
    End Sub

    Private Sub Patinage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Patinage.Click
        Patiner.Text = "Oui"
    End Sub

    ''' <summary>
    ''' Toggles only between "Oui" and "Non". Any other text stays unchanged. "Oui" lets the Left
    ''' key move the car and "Non" lets the Right key move it.
    ''' </summary>
    Private Sub MarcheA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcheA.Click

        If MarcherA.Text = "Oui" Then

            MarcherA.Text = "Non"
        ElseIf MarcherA.Text = "Non" Then
            MarcherA.Text = "Oui"
        End If
    End Sub

    ''' <summary>
    ''' Like the other status handlers above, this only ever sets "Oui". Nothing in this class
    ''' resets these labels, not even replay.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Contacter.Text = "Oui"
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        AC.Text = "Oui"
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Demarrer.Text = "Oui"
    End Sub

    Private Sub FreinParking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreinParking.Click
        FreinerParking.Text = "Oui"
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Up Then
            ' Gear is clamped to 0 to 5 by numeric comparison of the label text. Up at 5 keeps 5,
            ' and Down at 0 keeps 0.
            If Vitesser.Text = 5 Then
                Vitesser.Text = 5
            Else
                Vitesser.Text += 1
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If Vitesser.Text = 0 Then
                Vitesser.Text = 0
            Else
                Vitesser.Text -= 1
            End If
        End If
        ''''' AVANCER '''''
        If e.KeyCode = Keys.Left Then
            ' An indicator is on while Timer4 or Timer5 blinks it (its Visible flips on every tick).
            ' Gear must be exactly "1", and MarcherA "Oui" selects this direction.
            If (Timer4.Enabled Or Timer5.Enabled) And FreinerParking.Text = "Oui" And Contacter.Text = "Oui" And AC.Text = "Oui" And Demarrer.Text = "Oui" And Embrayer.Text = "E" And Freiner.Text = "Oui" And Ceinturer.Text = "Oui" And Retroviser.Text = "Oui" And Patiner.Text = "Oui" And Vitesser.Text = "1" And MarcherA.Text = "Oui" Then
                ' Timer2 keeps adding one to v1 per tick, so the steps grow while movement is
                ' accepted. For example, with v1 = 7 the car's Left goes from 400 to 393, and
                ' Accelerer then shows 393.
                Timer2.Start()
                VoiturePrincipale1.Left -= v1
                Accelerer.Text = VoiturePrincipale1.Left
            Else
                ' Any unmet check stops the step growth. v1 keeps its value, so the next accepted
                ' press moves by that same step.
                Timer2.Stop()

            End If
        End If

        ''''' RECULER '''''
        If e.KeyCode = Keys.Right Then
            ' Mirrors the Left case but needs MarcherA "Non" and adds v1, moving the car right.
            If (Timer4.Enabled Or Timer5.Enabled) And FreinerParking.Text = "Oui" And Contacter.Text = "Oui" And AC.Text = "Oui" And Demarrer.Text = "Oui" And Embrayer.Text = "E" And Freiner.Text = "Oui" And Ceinturer.Text = "Oui" And Retroviser.Text = "Oui" And Patiner.Text = "Oui" And Vitesser.Text = "1" And MarcherA.Text = "Non" Then

                Timer2.Start()
                VoiturePrincipale1.Left += v1
                Accelerer.Text = VoiturePrincipale1.Left

            Else
                Timer2.Stop()
            End If

        End If


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick makes the next key press move the car one pixel further.
        v1 += 1

    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Lowers the step and the displayed value by one per tick. Accelerer must hold numeric
        ' text, which the key handler writes.
        v1 -= 1
        Accelerer.Text -= 1
    End Sub

    ''' <summary>
    ''' Starting Timer4 and stopping Timer5 keeps only one indicator blinking at a time.
    ''' </summary>
    Private Sub ClignoterD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClignoterD.Click
        ClignotantD.Visible = True
        ClignotantG.Visible = False
        Timer4.Start()
        Timer5.Stop()
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Flips visibility on every tick. The move checks test whether the timer is enabled, not
        ' the visibility, so a blink in its hidden phase still counts.
        If ClignotantD.Visible = True Then
            ClignotantD.Visible = False
        ElseIf ClignotantD.Visible = False Then
            ClignotantD.Visible = True
        End If
    End Sub

    Private Sub ClignoterG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClignoterG.Click
        ClignotantG.Visible = True
        ClignotantD.Visible = False
        Timer5.Start()
        Timer4.Stop()
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If ClignotantG.Visible = True Then
            ClignotantG.Visible = False
        ElseIf ClignotantG.Visible = False Then
            ClignotantG.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stops and hides both indicators. Afterwards no blink timer is enabled, so arrow moves are
    ''' refused until a side is chosen again.
    ''' </summary>
    Private Sub Clignotant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clignotant.Click
        Timer5.Stop()
        Timer4.Stop()
        ClignotantD.Visible = False
        ClignotantG.Visible = False

    End Sub


End Class
