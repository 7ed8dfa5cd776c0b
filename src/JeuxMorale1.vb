''' <summary>
''' Quiz form. Each ListView1 row is one question, and a new one is drawn at random after every
''' click until the countdown ends.
''' </summary>
Public Class JeuxMorale1

    Dim a As Double 'Nombre premier apparaisant dans la première opération
    Dim b As Double 'Nombre second apparaisant dans la première opération
    Dim c As Double 'Nombre premier apparaisant dans la seconde opération
    Dim d As Double 'Nombre second apparaisant dans la seconde opération

    Dim a1 As Double 'Nombre premier apparaisant dans la première opération question 3
    Dim b1 As Double 'Nombre second apparaisant dans la première opération question 3
    Dim c1 As Double 'Nombre premier apparaisant dans la seconde opération question 3
    Dim d1 As Double 'Nombre second apparaisant dans la seconde opération question 3

    Dim a2 As Double 'Nombre premier apparaisant dans la première opération question 4
    Dim b2 As Double 'Nombre second apparaisant dans la première opération question 4
    Dim c2 As Double 'Nombre premier apparaisant dans la seconde opération question 4
    Dim d2 As Double 'Nombre second apparaisant dans la seconde opération question 4

    Dim a3 As Double 'Nombre premier apparaisant dans la première opération question 5
    Dim b3 As Double 'Nombre second apparaisant dans la première opération question 5
    Dim c3 As Double 'Nombre premier apparaisant dans la seconde opération question 5
    Dim d3 As Double 'Nombre second apparaisant dans la seconde opération question 5

    Dim x As Double 'Nombre premier apparaisant dans l'opération aléatoire
    Dim y As Double 'Nombre second apparaisant dans l'opération aléatoire
    Dim z As Double 'Nombre premier apparaisant dans l'opération aléatoire      Nbre le plus grand  opération pour la séquence 5
    Dim dx As Double 'Nombre second apparaisant dans l'opération aléatoire
    Dim dy As Double 'Nombre 3ème apparaisant dans l'opération aléatoire        Nbre moyen opération pour la séquence 5
    Dim dz As Double 'Nombre 3ème apparaisant dans l'opération aléatoire        Nbre plus petit opération pour la séquence 5
    Dim k As Double 'Nombre aléatoire compris entre 0 et 1

    Dim k1 As Double 'Nombre aléatoire compris entre 0 et 3
    Dim k2 As Double 'Nombre aléatoire compris entre 0 et 3
    Dim k3 As Double 'Nombre aléatoire compris entre 0 et 3

    Dim k4 As Double 'Nombre aléatoire compris entre 0 et 2

    Dim k5 As Double ' Nombre aléatoire compris entre 0 et 1

    Dim m As Double 'Nombre de jetons pour la question 7
    Dim n As Double 'Par combien il les divise ?
    Dim p As Double 'Combience chaque joueur aura ?

    Dim m1 As Double
    Dim n1 As Double
    Dim p1 As Double
    Dim arrangement As Double

    Private Sub JeuxMorale1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName()
        If Not Me.Fill_TreeView("" & chemin & "\SYVEBEX\Questionnaire\Jeux\Morale1.txt") Then
            MessageBox.Show("Le fichier des questions est introuvable ou illisible.")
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
        Timer1.Start()
        Timer2.Start()

        ' 120 ticks of Timer1 at 1000 ms make the two-minute countdown. chronometre keeps this
        ' start value for replay.
        chronometre = 120
        Chrono.Text = chronometre
        Points.Text = "0"
        ' Seeds Rnd from the system timer so each game draws questions in a different order.
        Randomize()
        i = ListView1.Items.Count

        ' Rnd is at least 0 and below 1, so the index runs from 0 to Count - 1. With 10 rows, Rnd
        ' 0.97 gives 9.
        i = Int(i * (Rnd()))
        item1 = ListView1.Items.Item(i)


        ' Each row needs at least five fields: the question, three image paths and a sound path.
        Photo1.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(1).Text & "")
        Photo2.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(2).Text & "")
        Photo3.Image = System.Drawing.Bitmap.FromFile("" & item1.SubItems(3).Text & "")

        Dim Lecteur1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Lecteur1.Play()


        ' k is 0 or 1 and decides which side Photo2 is put on, so the right picture is not always
        ' on the same side.
        k = Int(2 * (Rnd()))

        If k = 0 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo1.Location = New Point(5, 43)
            Photo2.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

        If k = 1 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo2.Location = New Point(5, 43)
            Photo1.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

        BtnSuivant.Enabled = False
    End Sub

    Dim chronometre As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\Morale1.txt"

    ''' <summary>
    ''' Loads the question file into ListView1, one row per line, with fields split on "|". Returns
    ''' True once the file has been read.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean

        Dim Results As Boolean = False
        Dim ttt As New ArrayList

        Try
            Dim Dir As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"

            ' The reader opens before the Exists test, so a missing file throws here. The Catch
            ' below then leaves Results False.
            Dim MyRead As New System.IO.StreamReader(sPath)

            ' Tant que l'on n'est pas à la fin du fichier
            If (System.IO.File.Exists(sPath)) = True Then
                ListView1.View = View.Details
                ' Modifie l'apparence du contrôle
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    Dir = MyRead.ReadLine()
                    If (Not Dir Is Nothing) Then
                        ' Découpe la ligne lue à chaque apparition d'un séparateur et mets les valeurs dans un tableau
                        Dim chaine As String() = Dir.Split(sSeperator)

                        ' Crée un nouvel item avec le tableau de valeurs
                        Dim item1 As New ListViewItem(chaine)

                        ' Ajout de l'item à la liste
                        ListView1.Items.Add(item1)
                    End If
                Loop While Not Dir Is Nothing ' Tant que nous avons une ligne

                ' Libère les ressources prises par StreamReader
                MyRead.Close()
            End If
            ' Reached only when the whole file was read without an exception.
            Results = True

        Catch ex As Exception

        End Try
        Return Results
    End Function

    ''' <summary>
    ''' Photo2 always holds the right picture. A click here adds one point, then the next question
    ''' loads at once.
    ''' </summary>
    Private Sub Photo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Photo2.Click


        ImageTrouver.Visible = True
        TexteTrouver.Visible = True
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' The text is read as a number for the sum and written back as text, so "3" becomes "4".
        Points.Text += 1
        Randomize()

        i = ListView1.Items.Count

        i = Int(i * (Rnd()))
        item1 = ListView1.Items.Item(i)


        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        Dim Lecteur1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Lecteur1.Play()


        k = Int(2 * (Rnd()))

        If k = 0 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo1.Location = New Point(5, 43)
            Photo2.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

        If k = 1 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo2.Location = New Point(5, 43)
            Photo1.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If
    End Sub

    ''' <summary>
    ''' Photo1 and Photo3 share this handler. Either click is a wrong pick and costs one point.
    ''' </summary>
    Private Sub Photo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Photo1.Click, Photo3.Click

        ImageRater.Visible = True
        TexteRater.Visible = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = False
        ' Nothing stops the score below zero, so "0" becomes "-1".
        Points.Text -= 1
        Randomize()

        i = ListView1.Items.Count

        i = Int(i * (Rnd()))
        item1 = ListView1.Items.Item(i)


        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        Dim Lecteur1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Lecteur1.Play()


        k = Int(2 * (Rnd()))

        If k = 0 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo1.Location = New Point(5, 43)
            Photo2.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

        If k = 1 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo2.Location = New Point(5, 43)
            Photo1.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Once a second the text is read as a number, lowered by one and written back.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then
            Timer1.Stop()
            Timer2.Stop()
            ' Disabling the pictures stops any scoring after time is up, until Rejouer is clicked.
            Photo1.Enabled = False
            Photo2.Enabled = False
            Photo3.Enabled = False
            BtnSuivant.Enabled = True
            Question.Text = "Game Over, tu as " & Points.Text & " points"

        End If


    End Sub


    Private Sub BtnSuivant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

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


        ' chronometre still holds 120 from Load, so a replay restarts the full two minutes.
        Chrono.Text = chronometre
        Points.Text = "0"
        Randomize()
        i = ListView1.Items.Count

        i = Int(i * (Rnd()))
        item1 = ListView1.Items.Item(i)


        RemplacerImage(Photo1, "" & item1.SubItems(1).Text & "")
        RemplacerImage(Photo2, "" & item1.SubItems(2).Text & "")
        RemplacerImage(Photo3, "" & item1.SubItems(3).Text & "")

        Dim Lecteur1 As New System.Media.SoundPlayer("" & item1.SubItems(4).Text & "")
        Lecteur1.Play()


        k = Int(2 * (Rnd()))

        If k = 0 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo1.Location = New Point(5, 43)
            Photo2.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

        If k = 1 Then
            Question.Text = "" & item1.SubItems(0).Text & ""
            Photo2.Location = New Point(5, 43)
            Photo1.Location = New Point(490, 43)
            Photo3.Location = New Point(12, 340)
        End If

    End Sub

End Class
