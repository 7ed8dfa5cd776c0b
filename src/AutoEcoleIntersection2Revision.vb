''' <summary>
''' Runs one round of an intersection quiz. On load it reads image and sound paths from two
''' pipe-separated text files into ListView1 and ListView2. It then picks a random row of each for
''' the four car pictures and a looping sound, and draws a scenario number k from 0 to 7 that
''' decides which cars and order labels are shown. A click on Lancer or one of the labels grades the
''' order held in Ordre1 to Ordre3 and starts the first car's timer. TimerGD, TimerHB, TimerDG and
''' TimerBH each move one car by 20 pixels per tick and, depending on k, wait for or start another,
''' so the cars cross in the expected order; Timer1 counts the round down from 120.
''' </summary>
Public Class AutoEcoleIntersection2Revision
    ''' <summary>
    ''' Player for the looping background sound. It is kept in a field so that Timer1_Tick and
    ''' FormClosing can stop it, and both test it for Nothing because Load may close the form before
    ''' it is created.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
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
    ''' Only seeds the countdown; after Load the remaining time lives in Chrono.Text, which
    ''' Timer1_Tick decrements.
    ''' </summary>
    Dim chronometre As Double
    ''' <summary>
    ''' Holds the row count of ListView1 and is then reused as the random row index chosen in Load;
    ''' i1 plays the same role for ListView2.
    ''' </summary>
    Dim i As Int32
    Dim i1 As Int32
    Dim v1 As Int32
    Dim v2 As Int32
    Dim v3 As Int32
    Dim v4 As Int32
    Dim t1 As Int32
    ''' <summary>
    ''' Prefix for the data paths of this form. Load builds its paths from it directly, and
    ''' textfile1 and textfile2 capture it when the form is constructed.
    ''' </summary>
    Dim chemin As String
    Dim item1 As System.Windows.Forms.ListViewItem '(objet provenant d 'un composant listview1)
    Dim item2 As System.Windows.Forms.ListViewItem '(objet provenant d 'un composant listview2)
    ''' <summary>
    ''' Field initializers run when the form is constructed, before Load, so these two paths keep
    ''' the value chemin had at that moment. They are used only as fallbacks when Fill_TreeView or
    ''' Fill_TreeView2 receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    ''' <summary>
    ''' Sets up a new round, and the order matters. Both lists must be filled before a row is drawn
    ''' from them. k must be drawn before the player clicks Lancer or presses an arrow, because
    ''' every car timer and the grading read it.
    ''' </summary>
    Private Sub AutoEcoleIntersection2Revision_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' If the image list file cannot be read, Fill_TreeView has already shown the error; the
        ' form closes and nothing below runs, so Son stays Nothing.
        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoiture.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub


        ' The countdown starts at 120 Timer1 ticks and is stored in the label's text, which the
        ' tick handler decrements from then on.
        chronometre = 120
        Chrono.Text = chronometre
        Timer1.Start()
        Randomize() 'Initialise le générateur aléatoire avec une nouvelle valeur
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int(count * Rnd) is 0 to count - 1. With 5 rows and
        ' Rnd = 0.73 the index is Int(3.65) = 3. An empty list, for example from an empty file,
        ' makes Items.Item(0) throw.
        i = (Int(i * (Rnd() + 0)))
        item1 = ListView1.Items.Item(i)
        ' Each row of the image file needs at least four fields, each passed to Image.FromFile as
        ' a path. Field 0 is the car starting at the right, 1 the top car, 2 the bottom car and 3
        ' the left car, going by the start points set below. A row with fewer fields makes
        ' SubItems throw.
        VoitureHDG1.Image = Image.FromFile("" + item1.SubItems(0).Text + "")
        VoitureVHB1.Image = Image.FromFile("" + item1.SubItems(1).Text + "")
        VoitureVBH1.Image = Image.FromFile("" + item1.SubItems(2).Text + "")
        VoitureHGD1.Image = Image.FromFile("" + item1.SubItems(3).Text + "")

        ' Same random draw on the sound list; only field 0 of the chosen row is used, as the path
        ' of the sound file.
        i1 = ListView2.Items.Count
        i1 = (Int(i1 * (Rnd() + 0)))
        item2 = ListView2.Items.Item(i1)

        ' SoundPlayer handles WAV files. PlayLooping repeats the sound until Stop is called,
        ' either in Timer1_Tick at the end of the countdown or in FormClosing.
        Son = New System.Media.SoundPlayer("" + item2.SubItems(0).Text + "")
        Son.PlayLooping()

        ' These fixed numbers identify each car in the answer: 1 the top car, 2 the left car, 3
        ' the bottom car, 4 the right car. Lancer_Click compares the Text of Ordre1 to Ordre3 with
        ' them.
        OrdreHB.Text = 1
        OrdreGD.Text = 2
        OrdreBH.Text = 3
        OrdreDG.Text = 4
        ' Int(8 * Rnd) gives a scenario number from 0 to 7; for example Rnd = 0.49 gives Int(3.92)
        ' = 3. Scenarios 0 to 3 show two cars and fill Trajet1 and Trajet2, while 4 to 7 show
        ' three cars and also fill Trajet3.
        k = Int(8 * (Rnd() + 0))
        ' Every scenario puts the four cars at the same start points and only changes which are
        ' visible. Each order label is shown exactly when its car is shown.
        If k = 0 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = True
            OrdreDG.Visible = False
            OrdreHB.Visible = True
            OrdreBH.Visible = False
        End If
        If k = 1 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = True
            OrdreDG.Visible = False
            OrdreHB.Visible = False
            OrdreBH.Visible = True
        End If
        If k = 2 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = False
            OrdreDG.Visible = True
            OrdreHB.Visible = False
            OrdreBH.Visible = True
        End If
        If k = 3 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = False
            OrdreDG.Visible = True
            OrdreHB.Visible = True
            OrdreBH.Visible = False
        End If
        If k = 4 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = True
            OrdreDG.Visible = True
            OrdreHB.Visible = True
            OrdreBH.Visible = False
        End If
        If k = 5 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = True
            OrdreDG.Visible = False
            OrdreHB.Visible = True
            OrdreBH.Visible = True
        End If
        If k = 6 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = True
            OrdreDG.Visible = True
            OrdreHB.Visible = False
            OrdreBH.Visible = True
        End If
        If k = 7 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            OrdreGD.Visible = False
            OrdreDG.Visible = True
            OrdreHB.Visible = True
            OrdreBH.Visible = True
        End If
        If k = 8 Then
            VoitureHGD1.Location = New Point(195, 350)
            VoitureHDG1.Location = New Point(710, 220)
            VoitureVHB1.Location = New Point(390, 80)
            VoitureVBH1.Location = New Point(530, 490)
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
            Trajet3.Text = "La voiture du bas va à sa gauche."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        Else
            ' For every other scenario the two CedezPassage controls are hidden.
            CedezPassage1.Visible = False
            CedezPassage2.Visible = False

        End If
    End Sub




    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line, with each pipe-separated
    ''' field becoming a sub-item in order; Load uses those rows as sets of four image paths.
    ''' Returns True once the file has been read, and False after showing the exception message if
    ''' opening or reading fails. Rows are appended, so calling it twice doubles the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim _Lines As New System.Collections.ArrayList 'structure temporaire
        Dim _success As Boolean = False
        Dim values() As String
        Dim _ListView As System.Windows.Forms.ListViewItem
        Dim MyFile_sr As System.IO.StreamReader
        Try
            Dim _Line As String = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then 'on peut transmet le parametre path si il n'est pas déjà renseigner par défaut

                sPath = textfile1
            End If
            ' The separator argument is overwritten, so whatever the caller passes, lines are
            ' split on the pipe character.
            sSeperator = "|" '(si le separateur n'ets pas renseigner alors | par defaut)

            ' The reader is opened before the Exists test, so a missing file throws here. The
            ' Catch shows it and the function returns False with the list empty.
            MyFile_sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then 'si le fichier existe alors remplissage du listview

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop. A blank line is not Nothing and adds a row with one empty field.
                Do 'Boucle de lecture du fichier
                    _Line = MyFile_sr.ReadLine
                    '(Vérification de la ligne pour vérifier que l'on est pas en fin de fichier)
                    If _Line IsNot Nothing Then    '(si c'est bien le cas) Alors remplir le listview

                        ' The one-character string is converted to the Char that Split expects. A
                        ' line "a.png|b.png|c.png|d.png" gives four fields, so the row has
                        ' sub-items 0 to 3.
                        values = _Line.Split(sSeperator) 'récupération des champs dans un tableau
                        _ListView = New System.Windows.Forms.ListViewItem(values)
                        ListView1.Items.Add(_ListView)
                    End If

                Loop While _Line IsNot Nothing

                MyFile_sr.Close() 'libération du fichier pour qu'il soit disponible à d'autres usages
            End If

            ' Reached only when nothing above threw, so True means the whole file was read; an
            ' empty file gives True with no rows.
            _success = True

        Catch ex As Exception
            ' The message box is the only error report; the caller sees just the False result and
            ' closes the form.
            MessageBox.Show(ex.Message)

        End Try

        Return _success
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, but it fills ListView2 and falls back to textfile2. Load uses these
    ''' rows only for the sound path in field 0.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional sSeperator As String = "|") As Boolean
        Dim _Lines As New System.Collections.ArrayList 'structure temporaire
        Dim _success As Boolean = False
        Dim values() As String
        Dim _ListView As System.Windows.Forms.ListViewItem
        Dim MyFile_sr As System.IO.StreamReader
        Try
            Dim _Line As String = ""
            If Len(sPath) = 0 Then 'on peut transmet le parametre path si il n'est pas déjà renseigner par défaut

                sPath = textfile2
            End If
            sSeperator = "|" '(si le separateur n'ets pas renseigner alors | par defaut)

            MyFile_sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then 'si le fichier existe alors remplissage du listview

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do 'Boucle de lecture du fichier
                    _Line = MyFile_sr.ReadLine
                    '(Vérification de la ligne pour vérifier que l'on est pas en fin de fichier)
                    If _Line IsNot Nothing Then    '(si c'est bien le cas) Alors remplir le listview

                        values = _Line.Split(sSeperator) 'récupération des champs dans un tableau
                        _ListView = New System.Windows.Forms.ListViewItem(values)
                        ListView2.Items.Add(_ListView)
                    End If

                Loop While _Line IsNot Nothing

                MyFile_sr.Close() 'libération du fichier pour qu'il soit disponible à d'autres usages
            End If

            _success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        Return _success
    End Function

    ''' <summary>
    ''' Counts the round down one unit per tick. When the label reaches 0, it stops Timer1 and
    ''' TimerGD, puts the closing message in Trajet1 and stops the sound; TimerHB, TimerDG and
    ''' TimerBH are not stopped here.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string: it is converted to a number for the subtraction and the result
        ' converted back, so it must hold a number. From 120 it reaches 0 after 120 ticks.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TimerGD.Stop()
            Trajet1.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If

    End Sub

    ''' <summary>
    ''' Restarts by opening a fresh instance, whose Load draws new image, sound and scenario
    ''' choices. The new form is created before this one closes. Close runs Form1_FormClosing, which
    ''' stops this form's sound before Show loads the new form and starts its own sound.
    ''' </summary>
    Private Sub BtnRejouer_Click(sender As System.Object, e As System.EventArgs) Handles BtnRejouer.Click
        Dim oForm As New AutoEcoleIntersection2Revision()
        Me.Close()
        oForm.Show()
    End Sub
    ''' <summary>
    ''' Stops the looping sound whenever the form closes, including the Close from Load after a
    ''' failed read, when Son is still Nothing.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    ''' <summary>
    ''' Lets the player start a car timer by hand. A timer started for a scenario it has no case
    ''' for, or whose waiting condition is not yet met, ticks without moving anything.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
            TimerBH.Start()
        ElseIf e.KeyCode = Keys.Down Then
            TimerHB.Start()
        ElseIf e.KeyCode = Keys.Left Then
            TimerDG.Start()
        ElseIf e.KeyCode = Keys.Right Then
            TimerGD.Start()
        End If
    End Sub


    ''' <summary>
    ''' Moves the car that starts at the left 20 pixels right per tick. Starting from Left = 195 it
    ''' passes 555 then 575, so it never equals 565 and one branch always applies; past 565 it
    ''' starts TimerHB in scenarios 0, 4 and 5. Changing the start point or the step so that Left
    ''' lands exactly on 565 leaves that tick with no branch.
    ''' </summary>
    Private Sub TimerGD_Tick(sender As System.Object, e As System.EventArgs) Handles TimerGD.Tick

        If k = 0 And VoitureHGD1.Left < 565 Then '!!!!attention rapport avec le contenu de la case initiale et valeur initiale, changement de valeur
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        ElseIf k = 0 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
            TimerHB.Start()
        End If
        ' In scenarios 1 and 6 the left car waits. It moves only once the bottom car has risen
        ' above Top 322, so it crosses after that car.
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
        If k = 8 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
        ElseIf k = 8 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left = VoitureHGD1.Left + 20
            TimerHB.Start()
        End If


    End Sub

    ''' <summary>
    ''' Moves the car that starts at the top 20 pixels down per tick. From Top = 80 it goes 320 then
    ''' 340, never equal to 322. Past 322 it hands over to TimerDG in scenarios 3, 4 and 7.
    ''' </summary>
    Private Sub TimerHB_Tick(sender As System.Object, e As System.EventArgs) Handles TimerHB.Tick
        ' In scenarios 0 and 5 the top car waits until the left car is past Left 565, so it goes
        ' after that car even if Down is pressed early.
        If k = 0 And VoitureHGD1.Left > 565 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20

        End If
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
        If k = 8 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
        ElseIf k = 8 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top = VoitureVHB1.Top + 20
            TimerBH.Start()
        End If
    End Sub

    ''' <summary>
    ''' Moves the car that starts at the right 20 pixels left per tick; from Left = 710 it passes
    ''' 570 then 550. In scenarios 2, 6 and 7 the second branch then runs and starts TimerBH. Its
    ''' condition reads the bottom car's Top, which starts at 490 and is only lowered by TimerBH, so
    ''' it holds.
    ''' </summary>
    Private Sub TimerDG_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDG.Tick
        If k = 2 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
        ElseIf k = 2 And VoitureVBH1.Top < 565 Then
            VoitureHDG1.Left = VoitureHDG1.Left - 20
            TimerBH.Start()
        End If
        ' In scenarios 3 and 4 the right car waits until the top car is past Top 322.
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

    ''' <summary>
    ''' Moves the car that starts at the bottom 20 pixels up per tick. From Top = 490 it passes 330
    ''' then 310, never equal to 322. Once above 322 it starts TimerGD in scenarios 1, 5 and 6.
    ''' </summary>
    Private Sub TimerBH_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBH.Tick
        If k = 1 And VoitureVBH1.Top > 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
        ElseIf k = 1 And VoitureVBH1.Top < 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
            TimerGD.Start()
        End If
        ' In scenarios 2 and 7 the bottom car waits until the right car is left of 565.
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
        If k = 8 And VoitureVHB1.Top > 322 Then
            VoitureVBH1.Top = VoitureVBH1.Top - 20
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                VoitureVBH1.Left = VoitureVBH1.Left - 20
            End If

        End If


    End Sub

    ''' <summary>
    ''' Grades the answer and starts the animation; a click on Lancer, Observation or any order
    ''' label runs it. It shows Observation, hides the four order labels and starts the timer of the
    ''' car that goes first in scenario k. It then compares Ordre1, Ordre2 and, for three-car
    ''' scenarios, Ordre3 with the expected car numbers. The animation starts whether the answer is
    ''' right or wrong.
    ''' </summary>
    Private Sub Lancer_Click(sender As System.Object, e As System.EventArgs) Handles OrdreDG.Click, OrdreBH.Click, OrdreGD.Click, OrdreHB.Click, Observation.Click, Lancer.Click
        Observation.Visible = True
        OrdreGD.Visible = False
        OrdreDG.Visible = False
        OrdreHB.Visible = False
        OrdreBH.Visible = False

        ' Each expected answer lists the car numbers set in Load in the order the timers release
        ' the cars. In scenario 0, TimerGD moves the left car (2), which then starts the top car
        ' (1), so the answer is 2 then 1. The comparison is exact string equality, so a value with
        ' spaces counts as wrong.
        If k = 0 Then
            TimerGD.Start()
            If Ordre1.Text = "2" And Ordre2.Text = "1" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen

            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If

        End If
        ' Scenario 1: the bottom car (3) goes first and releases the left car (2).
        If k = 1 Then
            TimerBH.Start()
            If Ordre1.Text = "3" And Ordre2.Text = "2" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen

            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If

        End If
        If k = 2 Then
            TimerDG.Start()
            If Ordre1.Text = "4" And Ordre2.Text = "3" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen

            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If


        End If
        If k = 3 Then
            TimerHB.Start()
            If Ordre1.Text = "1" And Ordre2.Text = "4" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen

            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If


        End If
        ' Three-car case: TimerGD releases the left car (2), which starts the top car (1), which
        ' starts the right car (4).
        If k = 4 Then
            TimerGD.Start()
            If Ordre1.Text = "2" And Ordre2.Text = "1" And Ordre3.Text = "4" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen
            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If

        End If
        If k = 5 Then
            TimerBH.Start()
            If Ordre1.Text = "3" And Ordre2.Text = "2" And Ordre3.Text = "1" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen
            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If

        End If
        If k = 6 Then
            TimerDG.Start()
            If Ordre1.Text = "4" And Ordre2.Text = "3" And Ordre3.Text = "2" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen
            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If
        End If
        If k = 7 Then
            TimerHB.Start()
            If Ordre1.Text = "1" And Ordre2.Text = "4" And Ordre3.Text = "3" Then
                Observation.Text = "Bravooo !!!"
                Observation.ForeColor = Color.DarkGreen
            Else
                Observation.Text = "Révise encore."
                Observation.ForeColor = Color.OrangeRed
            End If
        End If
        If k = 8 Then
            TimerGD.Start()

        End If
    End Sub
End Class
