' Runs a timed intersection quiz: on load it reads five pipe-separated lists (car pictures for
' each of four approaches and background sounds), picks one row from each at random and draws one
' of eight scenarios into k. The scenario fixes where the cars start, which are visible, the route
' texts and the yield signs. Four movement timers then drive the cars; each tick handler branches
' on k and often starts another car's timer, or waits until another car's position clears, so the
' crossing order follows from these chains. Timer1 counts Chrono down and ends the round at zero.
Imports System.Math
Imports System.Media.SoundPlayer
Imports System.IO
''' <summary>
''' Form state is shared by every handler: k, item1 to item4 and Son are set once in Load and read
''' by the tick handlers and the buttons, so Load must finish before any timer or key starts a car.
''' </summary>
Public Class AutoEcoleIntersection3Revision
    ''' <summary>
    ''' Background sound player, created in Load from the chosen row and stopped either when the
    ''' countdown ends or when the form closes.
    ''' </summary>
    Private Son As System.Media.SoundPlayer
    Dim a As Double 'coordonnees de la voiture du bas
    Dim b As Double
    Dim c As Double
    Dim d As Double

    Dim a1 As Double 'coordonnees de la voiture du haut
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double

    Dim a2 As Double 'coordonnees de la voiture de gauche
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double

    Dim a3 As Double 'coordonnees de la voiture de droite
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double

    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double


    Dim k As Double 'variable aleatoire qui permet de choisir un trajet parmi les 8 possibles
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
    Dim v1 As Integer
    Dim v2 As Integer
    Dim v3 As Integer
    Dim v4 As Integer
    Dim t1 As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item4 As ListViewItem
    Dim item5 As ListViewItem
    ''' <summary>
    ''' These field initializers run when the form is constructed, before anything assigns chemin.
    ''' Each Fill_TreeView function falls back to one of these paths only when it is called with an
    ''' empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureDG.txt" 'Doit etre sauvegarde avec le nom du dossier de classe eventuel
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureHB.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureBH.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureGD.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt"

    ''' <summary>
    ''' Loads the five lists in order and closes the form at the first one that fails. Only after
    ''' all five succeed does it start the countdown, choose the pictures and sound, and set up the
    ''' scenario.
    ''' </summary>
    Private Sub AutoEcoleIntersection3Revision_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureDG.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureHB.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureBH.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureGD.txt", "|") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Jeux\JeuxVoitureSons.txt", "|") Then Me.Close() : Exit Sub
        ' Chrono shows the remaining ticks of Timer1, and Timer1_Tick lowers it by one per tick,
        ' so 120 here means 120 ticks before the round ends.
        chronometre = 120
        Chrono.Text = chronometre
        Timer1.Start()

        ' Seeds Rnd from the system timer, so each new form gets a different draw of pictures,
        ' sound and scenario.
        Randomize()
        ' Int(Count * Rnd()) gives an index from 0 to Count - 1 because Rnd returns a value in [0,
        ' 1): with 3 rows, Rnd = 0.99 gives Int(2.97) = 2. Each list needs at least one row for
        ' this indexing.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)
        i = ListView2.Items.Count
        i = Int(i * (Rnd() + 0))
        item2 = ListView2.Items(i)
        i = ListView3.Items.Count
        i = Int(i * (Rnd() + 0))
        item3 = ListView3.Items(i)
        i = ListView4.Items.Count
        i = Int(i * (Rnd() + 0))
        item4 = ListView4.Items(i)

        ' Column 0 of each chosen row is the path of the picture for the car going straight.
        ' Columns 1 and 2 hold the turning pictures, which the tick handlers swap in through
        ' Tourner.
        VoitureHDG1.Image = Image.FromFile(item1.SubItems(0).Text)
        VoitureVHB1.Image = Image.FromFile(item2.SubItems(0).Text)
        VoitureVBH1.Image = Image.FromFile(item3.SubItems(0).Text)
        VoitureHGD1.Image = Image.FromFile(item4.SubItems(0).Text)
        '--Musique de fond--
        i1 = ListView5.Items.Count
        ' Same index draw as for the car lists, here over the sound rows; column 0 of the chosen
        ' row is the file that is looped.
        i1 = Int(i1 * (Rnd() + 0))
        item5 = ListView5.Items(i1)

        Son = New System.Media.SoundPlayer(item5.SubItems(0).Text)
        Son.PlayLooping()

        'Definition des proprietes des carrefours

        k = Int(8 * (Rnd() + 0)) ' le '+0' sert a insister et convaincre le logiciel que la valeur initiale est 0 et pas 1
        ' The eight branches use the same start points for the cars: left at (270, 340), right at
        ' (740, 230), top at (454, 85), bottom at (579, 470). The tick handlers compare against
        ' these values. What differs per k is the route text, the yield signs, and whether the
        ' right-hand car is visible.
        If k = 0 Then
            VoitureHGD1.Location = New Point(270, 340)
            VoitureHDG1.Location = New Point(740, 230)
            VoitureVHB1.Location = New Point(454, 85)
            VoitureVBH1.Location = New Point(579, 470)
            v1 = 20
            v2 = 10
            v3 = 20
            v4 = 10

            VoitureHGD1.Visible = True
            ' In scenarios 0 to 4 the right-hand car stays hidden and TimerDG never moves it,
            ' because its tick handler only acts for k = 5, 6 and 7.
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True

            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True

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
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True

            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va tout droit."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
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
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut descend tout droit."
            Trajet2.Text = "La voiture de gauche va à sa droite."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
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
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa droite."
            Trajet2.Text = "La voiture de gauche va à sa droite."
            Trajet3.Text = "La voiture du bas va à sa droite."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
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
            VoitureHDG1.Visible = False
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            ' Scenarios 4 and 5 are the only ones that hide the first yield sign; in all other
            ' scenarios both signs are shown.
            CedezPassage1.Visible = False
            CedezPassage2.Visible = True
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
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            ' Trajet4 is written only when the right-hand car takes part (k = 5, 6, 7); in other
            ' scenarios it keeps whatever text it already had.
            Trajet4.Text = "La voiture de droite va tout droit."
            CedezPassage1.Visible = False
            CedezPassage2.Visible = True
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
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            Trajet1.Text = "La voiture du haut va à sa gauche."
            Trajet2.Text = "La voiture de gauche va à sa gauche."
            Trajet3.Text = "La voiture du bas va à sa gauche."
            Trajet4.Text = "La voiture de droite va sa gauche."
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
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
            VoitureHGD1.Visible = True
            VoitureHDG1.Visible = True
            VoitureVHB1.Visible = True
            VoitureVBH1.Visible = True
            ' Scenario 7 puts the whole instruction in Trajet1 and blanks the other three labels
            ' with a single space.
            Trajet1.Text = "Chaque voiture va à sa droite."
            Trajet2.Text = " "
            Trajet3.Text = " "
            Trajet4.Text = " "
            CedezPassage1.Visible = True
            CedezPassage2.Visible = True
        End If


    End Sub

#Region "Modules Listview Trafic"

    ''' <summary>
    ''' Reads one text file into ListView1, one item per line. It returns True when the read
    ''' completes, and False after showing the error message when anything throws. Load treats False
    ''' as fatal.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objList As New ArrayList
        Dim blnToReturn As Boolean = False
        Try
            Dim sReadline = ""
            ' The empty-path fallback applies only to an empty string; a non-empty path is used as
            ' given.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every file is split on "|" whatever the
            ' caller passes.
            sSeperator = "|"
            ' A missing file makes the StreamReader constructor throw. The Catch shows it, the
            ' function returns False and ListView1 stays empty, so Load closes the form.
            Dim sr As New StreamReader(sPath)
            ' Lines are read until ReadLine returns Nothing at end of file; the inner check keeps
            ' that final Nothing from being split into an item.
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    Dim itmNew As ListViewItem
                    sReadline = sr.ReadLine
                    If sReadline IsNot Nothing Then
                        ' A line "a.png|b.png|c.png" becomes three cells. The first becomes the
                        ' item text, which is also SubItems(0); the next two become SubItems(1)
                        ' and SubItems(2), which is where the tick handlers look for turning
                        ' pictures.
                        Dim sFile_name() As String = sReadline.Split(sSeperator)
                        itmNew = New ListViewItem(sFile_name)
                        ListView1.Items.Add(itmNew)
                    End If
                Loop While sReadline IsNot Nothing
                sr.Close()
            End If
            ' An empty file still reaches this line and returns True, leaving the list with no
            ' rows.
            blnToReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return blnToReturn
    End Function
    ''' <summary>
    ''' Same reading and splitting as Fill_TreeView1, filling ListView2 and falling back to
    ''' textfile2. Its rows hold the pictures of the car coming from the top.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objList As New ArrayList
        Dim blnToReturn As Boolean = False
        Try
            Dim sReadline = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim sr As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    Dim itmNew As ListViewItem
                    sReadline = sr.ReadLine
                    If sReadline IsNot Nothing Then
                        Dim sFile_name() As String = sReadline.Split(sSeperator)
                        itmNew = New ListViewItem(sFile_name)
                        ListView2.Items.Add(itmNew)
                    End If
                Loop While sReadline IsNot Nothing
                sr.Close()
            End If
            blnToReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return blnToReturn
    End Function
    ''' <summary>
    ''' Same reading and splitting as Fill_TreeView1, filling ListView3 and falling back to
    ''' textfile3. Its rows hold the pictures of the car coming from the bottom.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objList As New ArrayList
        Dim blnToReturn As Boolean = False
        Try
            Dim sReadline = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            Dim sr As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    Dim itmNew As ListViewItem
                    sReadline = sr.ReadLine
                    If sReadline IsNot Nothing Then
                        Dim sFile_name() As String = sReadline.Split(sSeperator)
                        itmNew = New ListViewItem(sFile_name)
                        ListView3.Items.Add(itmNew)
                    End If
                Loop While sReadline IsNot Nothing
                sr.Close()
            End If
            blnToReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return blnToReturn
    End Function
    ''' <summary>
    ''' Same reading and splitting as Fill_TreeView1, filling ListView4 and falling back to
    ''' textfile4. Its rows hold the pictures of the car coming from the left.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objList As New ArrayList
        Dim blnToReturn As Boolean = False
        Try
            Dim sReadline = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim sr As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    Dim itmNew As ListViewItem
                    sReadline = sr.ReadLine
                    If sReadline IsNot Nothing Then
                        Dim sFile_name() As String = sReadline.Split(sSeperator)
                        itmNew = New ListViewItem(sFile_name)
                        ListView4.Items.Add(itmNew)
                    End If
                Loop While sReadline IsNot Nothing
                sr.Close()
            End If
            blnToReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return blnToReturn
    End Function

    ''' <summary>
    ''' Same reading and splitting as Fill_TreeView1, filling ListView5 and falling back to
    ''' textfile5. Its rows hold the background sound paths used by Load.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objList As New ArrayList
        Dim blnToReturn As Boolean = False
        Try
            Dim sReadline = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim sr As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    Dim itmNew As ListViewItem
                    sReadline = sr.ReadLine
                    If sReadline IsNot Nothing Then
                        Dim sFile_name() As String = sReadline.Split(sSeperator)
                        itmNew = New ListViewItem(sFile_name)
                        ListView5.Items.Add(itmNew)
                    End If
                Loop While sReadline IsNot Nothing
                sr.Close()
            End If
            blnToReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return blnToReturn
    End Function

#End Region


    ''' <summary>
    ''' Countdown for the round. When it reaches zero it stops itself and TimerGD, shows the closing
    ''' message and stops the music.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented, and written back as text, so the
        ' label must hold a numeric string.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Only the left car's timer is stopped here; the other three movement timers keep
            ' running if they were started.
            TimerGD.Stop()
            Trajet1.Text = "Voilà, vous avez bien compris la notion de croisement."
            If Son IsNot Nothing Then Son.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh form, whose Load draws new pictures, a new sound and a new scenario, then
    ''' closes this one; FormClosing stops the old music before the new form starts its own.
    ''' </summary>
    Private Sub BtnRejouer_Click(sender As System.Object, e As System.EventArgs) Handles BtnRejouer.Click
        Dim nouvellePartie As New AutoEcoleIntersection3Revision
        Me.Close()
        nouvellePartie.Show()
    End Sub

    ''' <summary>
    ''' Stops the looping sound on any close, including the one triggered from BtnRejouer and the
    ''' early closes in Load.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Son IsNot Nothing Then Son.Stop()
    End Sub

    ''' <summary>
    ''' Arrow keys start one car's timer by hand: Up the bottom car, Down the top car, Left the
    ''' right-hand car, Right the left car. What the car then does still depends on k inside its
    ''' tick handler.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
    ''' Shows the turning picture of a car. The timers call this on every tick of the turn, so the
    ''' file is read only once and the picture it replaces is disposed.
    ''' </summary>
    Private Sub Tourner(ByVal voiture As PictureBox, ByVal fichier As String)
        ' The timers call this on every tick once a car is turning. Tag holds the last file shown,
        ' so only the first call for a given file reaches RemplacerImage.
        If Object.Equals(voiture.Tag, fichier) Then Exit Sub
        RemplacerImage(voiture, fichier)
        voiture.Tag = fichier
    End Sub

    ''' <summary>
    ''' Moves the left car 20 pixels per tick. From Left = 270 it passes 450 after 9 ticks and 570
    ''' after 15, so it never sits exactly on the 440 or 565 thresholds that the branches test.
    ''' </summary>
    Private Sub TimerGD_Tick(sender As System.Object, e As System.EventArgs) Handles TimerGD.Tick
        'mouvement de la voiture de gauche
        If k = 0 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left += 20
        ElseIf k = 0 And VoitureHGD1.Left > 565 Then
            ' Once past 565 the car keeps going straight and keeps starting TimerHB on each tick;
            ' Start on a running timer changes nothing, so only the first call matters.
            VoitureHGD1.Left += 20
            TimerHB.Start()
        End If

        If k = 1 And VoitureHGD1.Left < 565 Then
            VoitureHGD1.Left += 20
        ElseIf k = 1 And VoitureHGD1.Left > 565 Then
            VoitureHGD1.Left += 20
            TimerHB.Start()
            ' In scenario 1 the left car's crossing releases both the top car and the bottom car.
            TimerBH.Start()
        End If

        ' Turning scenarios stop the straight run at the first Left above 440 (450) or above 565
        ' (570). From then on only Top changes, so the car turns at that column.
        If k = 2 Then
            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                ' Column 1 of the left car's row is the picture used while it goes down the screen
                ' (Top increases); column 2 is the one used while it goes up.
                Tourner(VoitureHGD1, item4.SubItems(1).Text)
                VoitureHGD1.Top += 20
                TimerHB.Start()
            End If
        End If

        If k = 3 Then

            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                Tourner(VoitureHGD1, item4.SubItems(1).Text)
                VoitureHGD1.Top += 20
                TimerHB.Start()

            End If
        End If
        If k = 4 Then
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 565 Then
                Tourner(VoitureHGD1, item4.SubItems(2).Text)
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If
        End If
        If k = 5 Then
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If

            If VoitureHGD1.Left > 565 Then
                Tourner(VoitureHGD1, item4.SubItems(2).Text)
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If

        End If
        If k = 6 Then
            If VoitureHGD1.Left < 565 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 565 Then
                Tourner(VoitureHGD1, item4.SubItems(2).Text)
                VoitureHGD1.Top -= 20
                TimerHB.Start()
            End If
        End If
        ' In scenario 7 the left car turns down and starts no other timer, because Lancer_Click
        ' starts all four cars at once.
        If k = 7 Then
            If VoitureHGD1.Left < 440 Then
                VoitureHGD1.Left += 20
            End If
            If VoitureHGD1.Left > 440 Then
                Tourner(VoitureHGD1, item4.SubItems(1).Text)
                VoitureHGD1.Top += 20
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the top car. Depending on k, it either runs straight down freely or advances only
    ''' while the left car's Left is inside a window, so it waits for that car.
    ''' </summary>
    Private Sub TimerHB_Tick(sender As System.Object, e As System.EventArgs) Handles TimerHB.Tick
        'mouvement de la voiture du haut
        If k = 0 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 0 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
            TimerBH.Start()
        End If
        ' In scenarios 1 and 2 the top car goes straight down the whole way and releases nobody,
        ' unlike scenario 0, which starts TimerBH once past 322.
        If k = 1 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 1 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
        End If
        If k = 2 And VoitureVHB1.Top < 322 Then
            VoitureVHB1.Top += 20
        ElseIf k = 2 And VoitureVHB1.Top > 322 Then
            VoitureVHB1.Top += 20
        End If
        If k = 3 Then
            ' The top car moves down only while the left car is between 270 and 440 (Left 290 to
            ' 430, nine ticks). From Top = 85 it passes 220 after seven moves, at 225.
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVHB1.Top += 20
            End If
            ' Pinning Top to 230 fixes the lane after the turn. From then on the car moves left
            ' each tick, using the picture in column 1.
            If VoitureVHB1.Top > 220 Then
                VoitureVHB1.Top = 230
                Tourner(VoitureVHB1, item2.SubItems(1).Text)
                VoitureVHB1.Left -= 20
            End If
        End If
        If k = 4 Then
            ' Here the top car waits until the left car reaches 450. The left car then stops at
            ' Left = 570 and climbs, which keeps this window open, so the top car keeps descending
            ' until it is pinned at 340.
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340

                Tourner(VoitureVHB1, item2.SubItems(2).Text)
                VoitureVHB1.Left += 20
                ' After the top car turns and drives right, scenario 4 releases the bottom car;
                ' TimerBH itself still waits until the top car passes Left 730.
                TimerBH.Start()
            End If
        End If
        If k = 5 Then
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340

                Tourner(VoitureVHB1, item2.SubItems(2).Text)
                VoitureVHB1.Left += 20
                ' Scenarios 5 and 6 release the right-hand car instead, and TimerDG then releases
                ' the bottom car.
                TimerDG.Start()

            End If
        End If
        If k = 6 Then
            If VoitureHGD1.Left > 445 And VoitureHGD1.Left < 580 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 330 Then
                VoitureVHB1.Top = 340

                Tourner(VoitureVHB1, item2.SubItems(2).Text)
                VoitureVHB1.Left += 20
                TimerDG.Start()

            End If
        End If
        If k = 7 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVHB1.Top += 20
            End If
            If VoitureVHB1.Top > 220 Then
                VoitureVHB1.Top = 230
                Tourner(VoitureVHB1, item2.SubItems(1).Text)
                VoitureVHB1.Left -= 20
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the right-hand car leftward from Left = 740. It acts only in scenarios 5, 6 and 7, so
    ''' starting it in other scenarios leaves the car where it is.
    ''' </summary>
    Private Sub TimerDG_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDG.Tick
        If k = 5 And VoitureHDG1.Left < 565 Then
            VoitureHDG1.Left -= 20
        ElseIf k = 5 And VoitureHDG1.Left > 565 Then
            VoitureHDG1.Left -= 20
            TimerBH.Start()
        End If
        If k = 6 Then
            ' In scenario 6 the car goes left until Left first drops below 454 (440, after 15
            ' ticks), then turns down, using column 1 of its row, and releases the bottom car.
            If VoitureHDG1.Left > 454 Then
                VoitureHDG1.Left -= 20
            End If
            If VoitureHDG1.Left < 454 Then
                Tourner(VoitureHDG1, item1.SubItems(1).Text)
                VoitureHDG1.Top += 20
                TimerBH.Start()
            End If
        End If
        If k = 7 Then
            If VoitureHDG1.Left > 580 Then
                VoitureHDG1.Left -= 20
            End If
            ' 740 - 8 × 20 = 580 exactly, so the <= test fires on the eighth tick. The clamp keeps
            ' the column at 580 while the car turns up, using column 2 of its row.
            If VoitureHDG1.Left <= 580 Then
                VoitureHDG1.Left = 580
                Tourner(VoitureHDG1, item1.SubItems(2).Text)
                VoitureHDG1.Top -= 20
            End If

        End If

    End Sub

    ''' <summary>
    ''' Moves the bottom car up from Top = 470. In most scenarios its motion is gated by the left
    ''' car's or the top car's position, so it holds still until that car has moved on.
    ''' </summary>
    Private Sub TimerBH_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBH.Tick
        If k = 0 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            ' Once Top drops below 322 (310, after eight moves) it is pinned to 233. From then on
            ' the car moves left using column 1 of its row; the pin repeats each tick because 233
            ' stays below 322.
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                Tourner(VoitureVBH1, item3.SubItems(1).Text)
                VoitureVBH1.Left -= 20
            End If
        End If
        If k = 1 Then
            ' In scenario 1 the bottom car waits for the left car to pass 680. Left 690 to 830
            ' gives eight moves: 470 - 8 × 20 = 310, and below 350 the car is pinned to 340 and
            ' turns right.
            If VoitureHGD1.Left > 680 And VoitureHGD1.Left < 850 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                Tourner(VoitureVBH1, item3.SubItems(2).Text)
                VoitureVBH1.Left += 20
            End If
        End If
        If k = 2 Then
            ' Scenarios 2, 3 and 7 use the same window as the top car, Left 290 to 430. The bottom
            ' car therefore moves only while the left car is approaching the crossing, and it then
            ' turns right onto row 340.
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340

                Tourner(VoitureVBH1, item3.SubItems(2).Text)
                VoitureVBH1.Left += 20
            End If
        End If
        If k = 3 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340
                Tourner(VoitureVBH1, item3.SubItems(2).Text)
                VoitureVBH1.Left += 20
            End If
        End If


        ' Scenarios 4 to 6 gate the bottom car on the top car instead. That car starts at Left 454
        ' and must pass 730, which takes 14 steps of 20 (734) after its turn.
        If k = 4 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                Tourner(VoitureVBH1, item3.SubItems(1).Text)
                VoitureVBH1.Left -= 20
            End If
        End If

        If k = 5 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                Tourner(VoitureVBH1, item3.SubItems(1).Text)
                VoitureVBH1.Left -= 20
            End If
        End If

        If k = 6 And VoitureVHB1.Left > 730 Then
            If VoitureVBH1.Top > 322 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 322 Then
                VoitureVBH1.Top = 233
                Tourner(VoitureVBH1, item3.SubItems(1).Text)
                VoitureVBH1.Left -= 20

            End If
        End If

        If k = 7 Then
            If VoitureHGD1.Left > 270 And VoitureHGD1.Left < 440 Then
                VoitureVBH1.Top -= 20
            End If
            If VoitureVBH1.Top < 350 Then
                VoitureVBH1.Top = 340

                Tourner(VoitureVBH1, item3.SubItems(2).Text)
                VoitureVBH1.Left += 20
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the scenario by starting the timers of the cars that move without waiting. Every
    ''' scenario starts the left car; the others are released later by the tick handlers or by their
    ''' position gates.
    ''' </summary>
    Private Sub Lancer_Click(sender As System.Object, e As System.EventArgs) Handles Lancer.Click
        If k = 0 Then
            TimerGD.Start()
        End If
        If k = 1 Then
            TimerGD.Start()
        End If
        If k = 2 Then
            TimerGD.Start()
            TimerBH.Start()
        End If
        ' Scenario 3 starts three cars at once. Both the top and bottom timers are still gated on
        ' the left car's Left window, so they move only while that car approaches.
        If k = 3 Then
            TimerGD.Start()
            TimerHB.Start()
            TimerBH.Start()
        End If
        If k = 4 Then
            TimerGD.Start()
        End If
        If k = 5 Then
            TimerGD.Start()
        End If
        If k = 6 Then
            TimerGD.Start()
        End If
        ' Scenario 7 starts all four cars together; none of its tick branches starts another
        ' timer.
        If k = 7 Then
            TimerGD.Start()
            TimerDG.Start()
            TimerHB.Start()
            TimerBH.Start()
        End If

    End Sub

End Class
