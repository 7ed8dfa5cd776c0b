''' <summary>
''' Runs a timed quiz. The hidden ListView is filled from a pipe-separated text file, one row per
''' line. A random row is drawn, its first field is shown as the question, and its second field is
''' held in the hidden Tampon box as the expected answer. Timer1 counts Chrono down from 120 and
''' locks the Solution box at zero. The answer button reveals Tampon and marks the attempt found or
''' missed, and the next button resets the display and draws another row; the fields i and item1
''' carry the current row between handlers.
''' </summary>
Public Class PFOnNeDitPas
    ''' <summary>
    ''' Used only when Fill_TreeView1 is called with an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\OnNeDitPas.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String
    Private Sub PFOnNeDitPas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Start()

        Chrono.Text = "120"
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
        Fill_TreeView1()
        Randomize()
        ' Fill_TreeView1 swallows any read error and leaves the list empty or partly filled, so
        ' this message is the only visible sign of a missing file.
        If Me.ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value from 0 up to but not including 1. With y = 5 and Rnd = 0.93, y *
            ' Rnd = 4.65 and Int gives 4, so i stays within 0 to y - 1.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items(i)
            ' Needs the line to contain at least one separator; otherwise the row has no second
            ' field.
            Tampon.Text = item1.SubItems(1).Text
        End If

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\OnNeDitPas.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayNodes As New ArrayList
        Dim bSuccess As Boolean = False
        Dim lviItem As ListViewItem
        Dim srReader As System.IO.StreamReader
        Dim sCurrLine As String
        Dim main_ As String()

        Try
            sCurrLine = ""

            'Set root as a condition
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every call splits on "|".
            sSeperator = "|"

            srReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sCurrLine = srReader.ReadLine()
                    If Not sCurrLine Is Nothing Then
                        ' "Chat|Chien" gives main_(0) = "Chat", shown as the question, and
                        ' main_(1) = "Chien", the answer.
                        main_ = sCurrLine.Split(sSeperator)
                        lviItem = New ListViewItem(main_)
                        ListView1.Items.Add(lviItem)

                    End If
                Loop Until sCurrLine Is Nothing

                srReader.Close()
            End If

            ' Reached only without an exception; any rows added before a failure stay in the list.
            bSuccess = True
        Catch ex As Exception

        End Try

        Return bSuccess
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

        Timer1.Start()
        Chrono.Text = "120"
        Randomize()

        If Me.ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text

            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If Me.ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        ' i still holds the row drawn by the last load or next click.
        item1 = ListView1.Items(i)
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' The comparison is exact, so "chien" against "Chien" counts as missed.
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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back, so "120" becomes "119"
        ' on the first tick.
        Chrono.Text -= 1

        ' Once zero is reached, the answer button only reveals the solution, through its early
        ' exit.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If


    End Sub

End Class
