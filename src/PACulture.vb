''' <summary>
''' A timed quiz form. On load it reads a pipe-separated file into the hidden ListView1 and picks a
''' random row. It shows that row's first column in Enonce and keeps the second column in the hidden
''' Tampon as the expected answer. The answer button compares Solution with Tampon and shows either
''' the found or the missed picture. Timer1 counts Chrono down from 180 and shows TempsFini at zero.
''' The next button resets the display and draws another row, and the same row can come up again.
''' </summary>
Public Class PACulture


    Dim chemin As String
    ''' <summary>
    ''' Field initialisers run before any other code, so chemin is still Nothing here and this path
    ''' always begins with "\SYVEBEX", a root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Primaire\PACulture.txt"
    Private Sub PACulture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' The file is loaded only here, so the next button draws from the rows read once at load
        ' time.
        Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Primaire\PACulture.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Int(y * Rnd()) falls in 0 to y-1; for example, y = 4 and Rnd = 0.9 give 3.6, so row
            ' 3.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' Every line of the file needs at least one pipe, because the answer is read from
            ' SubItems(1) of the chosen row.
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub
    ''' <summary>
    ''' i holds the index of the current row and is shared with the answer button, which reads that
    ''' row again.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As System.Windows.Forms.ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    Private Function Fill_TreeView1(Optional sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Tic.txt", _
                                Optional sSeperator As String = "|") As Boolean
        Dim arrParts As String()
        Dim arrListData As New ArrayList()
        Dim blnSuccess As Boolean = False
        Dim item As ListViewItem

        Try
            Dim sFIleRecord As String = ""
            ' An empty path falls back to the field path.
            If Len(sPath) = 0 Then sPath = textfile1
            ' - Default to Pipe.
            sSeperator = "|"
            ' - Open file.
            Dim sr As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sFIleRecord = sr.ReadLine()
                    If Not sFIleRecord Is Nothing Then
                        arrParts = sFIleRecord.Split(sSeperator)
                        item = New ListViewItem(arrParts)
                        ListView1.Items.Add(item)
                    End If
                Loop While Not sFIleRecord Is Nothing
                sr.Close()
            End If
            blnSuccess = True
        Catch ex As Exception

        End Try
        Return blnSuccess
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
            i = Int(y * Rnd() + 0)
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
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' The match is an exact string comparison of the typed answer with the stored one.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        ' This is the complement of the test above, so exactly one of the two outcomes is shown
        ' and the timer stops either way.
        If Not (Solution.Text = Tampon.Text) Then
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
        ' The text is converted to a number, reduced by one and written back, so the count reaches
        ' zero after 180 ticks.
        Chrono.Text -= 1

        ' Stopping at zero keeps the counter from going negative and makes the answer button skip
        ' grading.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
        End If
    End Sub
End Class
