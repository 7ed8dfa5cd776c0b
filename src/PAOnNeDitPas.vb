''' <summary>
''' A timed quiz form loads a pipe-separated text file into a hidden ListView, one row per line,
''' then picks a random row. The row's first column becomes the question in Enonce, and its second
''' column is kept in the hidden Tampon label as the expected answer. Timer1 counts Chrono down from
''' 180, and at zero it disables the answer box. The answer button reveals Tampon and, unless time
''' is up, compares the typed Solution with it to show the found or missed result. The next button
''' resets the display and draws another row from the same list, with repeats possible.
''' </summary>
Public Class PAOnNeDitPas
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\OnNeDitPas.txt"
    ''' <summary>
    ''' i holds the index of the row last drawn by Load or the next button, and the answer button
    ''' reads it back.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String

    Private Sub PAOnNeDitPas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Text = ""
        Solution.Text = ""
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\OnNeDitPas.txt", "|")
        Randomize()
        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so i falls in 0 to y-1; with y = 4 and Rnd = 0.9, 3.6
            ' truncates to 3.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' Each line needs at least one '|' so that the row has a second column to read here.
            Tampon.Text = item1.SubItems(1).Text

        End If

    End Sub
    'utilisation de listview
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\OnNeDitPas.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim Liste_des_Mots As New ArrayList

        Dim Texte_en_cours As String
        Dim strArray() As String
        Dim item As ListViewItem
        ' Z becomes True only if reading finishes without an exception, and the catch swallows any
        ' error with the list left as it stood.
        Dim Z As Boolean = False

        Try
            Texte_en_cours = ""

            ' An empty path falls back to the textfile1 field.
            If (Len(sPath) = 0) Then
                sPath = textfile1
            End If

            ' The separator is forced to "|" whatever the caller passed.
            sSeperator = "|"

            'Initialisation du Stream juste pour lire 
            Dim sr As New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at end of file, which also ends the loop.
                    Texte_en_cours = sr.ReadLine()
                    If (Not Texte_en_cours Is Nothing) Then
                        'on split en tableau (les index sont contenus ds le tableau liste des mots      )
                        strArray = Texte_en_cours.Split(sSeperator)

                        ' The first field becomes the item text and the remaining fields its
                        ' SubItems, so SubItems(1) is the second field of the line.
                        item = New ListViewItem(strArray)
                        ListView1.Items.Add(item)

                    End If
                Loop Until Texte_en_cours Is Nothing
                sr.Close()

            End If

            Z = True
        Catch ex As Exception
        End Try

        Return Z

    End Function
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        Reponse.Text = ""
        Reponse.Visible = True
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        ' The timer restarts and Chrono is reset in the same handler, so no tick can run between
        ' the two.
        Timer1.Start()
        Chrono.Text = "180"
        Randomize()
        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text
        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If


        ' Reuses the index i from the last draw, so the answer matches the question on screen.
        item1 = ListView1.Items(i)


        ' The expected answer is shown in every case, before any time or match check.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' This is an exact, case-sensitive comparison, so "Chat" against "chat" counts as missed.
        If (Solution.Text = Tampon.Text) Then
            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If

        ' This condition is the negation of the one above, so exactly one of the two branches
        ' runs.
        If (Not Solution.Text = Tampon.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds text, and it is converted to a number and back, so "180" becomes "179".
        Chrono.Text -= 1

        ' When time runs out, the timer stops, the time-up label shows and the answer field closes.
        If Chrono.Text = 0 Then

            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub

End Class
