''' <summary>
''' A quiz form that loads a pipe-separated text file into a hidden ListView, then picks a random
''' row and shows its first column as the instructions and its second as the statement, while the
''' third column, the expected answer, is kept in the hidden Tampon control. The Load handler and
''' the next button both restart a countdown from 180 and draw a row. The answer button compares the
''' user's Solution text with Tampon, then shows the success or failure visuals and stops the timer.
''' The random index i and the stored answer in Tampon are the state shared between these handlers.
''' </summary>
Public Class FCGrammar2
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Cycle1Exercises2.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String

    Private Sub FCGrammar2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Active le Timer au lancement du programme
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
        Text = My.Application.Info.AssemblyName

        ' Remplissage ListView + Random
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Cycle1Exercises2.txt")
        Randomize()

        ' Random avec ListView
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index lies between 0 and y-1. For example,
            ' with y = 5 and Rnd = 0.93, 4.65 truncates to 4.
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' Each line of the file needs at least three fields, because SubItems(2) is read here
            ' and again in the next-button handler.
            Enonce.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
        End If
    End Sub


    Private Function Fill_TreeView1( _
     Optional ByVal sPath As String = _
      "C:\STSHENGLISH\Questionnaire\CYCLE1\Cycle1Exercises2.txt", _
     Optional ByVal sSeperator As String = "|") _
     As Boolean
        ' Purpose : Remplissage d'une listview avec un fichier .txt
        Dim arrayTmp As String()
        Dim collPaths As New ArrayList
        Dim lvItem As ListViewItem
        Dim bReturn As Boolean = False
        Try
            Dim sTmp As String = ""
            ' Prend la place du chemin du fichier renseigné
            If Len(sPath) = 0 Then sPath = textfile1
            'Prend la proprieté du symbole servant de séparateur
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Lis toutes les lignes du fichier réécrites dans une listview jusqu'à la fin de fichier
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sTmp = sr.ReadLine()
                    If Not sTmp Is Nothing Then
                        ' For example, the line "A|B|C" gives three columns, so Text is A and
                        ' SubItems(1) and SubItems(2) are B and C.
                        arrayTmp = sTmp.Split(sSeperator)
                        lvItem = New ListViewItem(arrayTmp)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop While Not sTmp Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    Private Sub BtnSuivants_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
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

        ' The timer is restarted here because answering, or reaching zero, stops it.
        Timer1.Start()
        Chrono.Text = "180"

        ' Permet au programme de se réactualiser
        Randomize()

        ' (Sert à avoir un nouvel enoncé ,une nouvelle phrase à traduire et les
        ' bonnes réponses)
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
        End If


    End Sub


    Private Sub BtnReponses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        Solution.Enabled = False

        ' Message d'erreur du programme
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        item1 = ListView1.Items(i)
        ' The expected answer is revealed whatever the user typed.
        Reponse.Text = Tampon.Text


        ' The comparison is exact, so any difference in case, spacing or punctuation counts as a
        ' failure.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If

        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This relies on implicit conversion between the label's text and a number. For example,
        ' "180" becomes 179, so reaching zero takes 180 ticks.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            ' When time runs out, Solution is locked, but the answer button can still be used to
            ' reveal and compare.
            Solution.Enabled = False
        End If
    End Sub

End Class
