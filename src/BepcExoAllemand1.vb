''' <summary>
''' Runs a timed quiz. On load it reads a pipe-separated question file into a hidden ListView. It
''' then picks a random row, showing the first column as the question and keeping the second column
''' in the hidden Tampon field as the expected answer. The next button repeats the pick with a fresh
''' 180-second countdown, and the answer button reveals the stored answer and compares it with the
''' typed Solution. The fields i and item1 carry the current row from the pick to the answer
''' handler.
''' </summary>
Public Class BepcExoAllemand1
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcAllemand1.txt"
    ''' <summary>
    ''' Index of the currently picked ListView row, set by the load and next handlers and reused by
    ''' the answer handler.
    ''' </summary>
    Dim i As New Integer
    Dim y As New Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String

    Private Sub BepcExoAllemand1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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
        Fill_TreeView1()

        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int truncates y * Rnd() to 0 through y - 1; for
            ' example, y = 5 and Rnd = 0.93 give 4.65, then 4.
            i = Int((y * Rnd()) + 0)

            Enonce.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            ' Each line of the file needs at least one separator, so that its row has a second
            ' column to hold the expected answer.
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcAllemand1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim retval As Boolean = False
        Dim lvwItem As ListViewItem
        Dim aryLine As String()
        Dim sReader As System.IO.StreamReader

        Try
            Dim sTemp As String = ""
            ' An empty path falls back to textfile1, and the separator is forced to "|" whatever
            ' the caller passed.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file throws here; the
            ' Catch swallows it and the function returns False with no rows loaded.
            sReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sTemp = sReader.ReadLine
                    If sTemp IsNot Nothing Then
                        ' A line "a|b" becomes a row whose text is "a" and whose SubItems(1) is
                        ' "b".
                        aryLine = sTemp.Split(sSeperator)
                        lvwItem = New ListViewItem(aryLine)
                        Me.ListView1.Items.Add(lvwItem)
                    End If
                Loop Until sTemp Is Nothing

                sReader.Close()
            End If
            ' Reached only when reading finished without an exception.
            retval = True
        Catch ex As Exception

        End Try
        Return retval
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
        Chrono.Text = "180"

        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Same random pick as on load, so the same question can come up twice in a row.
            i = Int((y * Rnd()) + 0)

            Enonce.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text
        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")
            Exit Sub

        End If

        item1 = ListView1.Items(i)
        ' The expected answer is shown before the comparison, whether or not the typed one
        ' matches.
        Reponse.Text = Tampon.Text

        ' The answer must match the stored text exactly, with surrounding spaces counting as a
        ' difference.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If

        ' This test is the exact complement of the one above, so exactly one of the found and
        ' missed indicators ends up visible.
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

        ' Chrono.Text is converted to a number, decremented and written back, so "180" becomes
        ' "179".
        Chrono.Text -= 1

        ' At zero the timer stops, the time-up label shows and the answer field is locked.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub

End Class
