''' <summary>
''' Runs a timed synonym quiz. The form loads a pipe-separated word list into a hidden list view and
''' picks a random row. It shows that row's first field as the prompt and keeps its second field in
''' the hidden Tampon box as the expected answer. Each Timer1 tick counts Chrono down from 120, and
''' at zero it locks input. The answer button reveals the expected answer and, if time remains,
''' grades the typed Solution; the next button resets the display and draws another row, with i and
''' Tampon carrying state between handlers.
''' </summary>
Public Class PFSynonyme
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt"
    ''' <summary>
    ''' i holds the index of the current row, shared by the draw and answer handlers; y is the row
    ''' count at the last draw.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String
    Private Sub PFSynonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        ' Loading must finish before drawing; if the file yields no rows, the check below shows a
        ' message instead of drawing.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt", "|")

        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")
            Exit Sub

        End If


        y = ListView1.Items.Count
        ' Rnd lies in [0,1), so the index runs from 0 to y-1; with 5 rows and Rnd 0.73, 3.65
        ' truncates to 3.
        i = Int(y * Rnd + 0)
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        ' SubItems(1) is the second pipe-separated field of the line, the expected answer.
        Tampon.Text = item1.SubItems(1).Text
    End Sub

    ''' <summary>
    ''' Reads the file line by line until ReadLine returns Nothing, adding each split line as one
    ''' row with the first field as item text and the rest as subitems. Any exception is caught and
    ''' leaves the result False; otherwise it returns True.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim oObjColl As New ArrayList
        Dim bRes As Boolean = False
        Try

            Dim Ele() As String
            Dim LVI As ListViewItem
            Dim sChar As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so only "|" is ever used.
            sSeperator = "|"
            Dim objSRMain As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sChar = objSRMain.ReadLine()
                    If Not sChar Is Nothing Then
                        Ele = sChar.Split(CChar(sSeperator))
                        LVI = New ListViewItem(Ele)
                        ListView1.Items.Add(LVI)
                    End If
                Loop While Not sChar Is Nothing
                objSRMain.Close()

            End If
            bRes = True
        Catch ex As Exception


        End Try
        Return bRes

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
        ' Restarting the timer together with resetting Chrono to 120 gives each question a fresh
        ' countdown.
        Timer1.Start()
        Chrono.Text = "120"

        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")
            Exit Sub

        End If

        y = ListView1.Items.Count
        i = Int(y * Rnd + 0)
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        Tampon.Text = item1.SubItems(1).Text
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

        ' The typed text is compared to the expected answer as strings with no trimming, so a
        ' stray space counts as a miss. Both outcomes stop the timer and lock the Solution box.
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
        ' VB converts the text to a number, subtracts one and writes the result back as text; the
        ' same implicit conversion lets the comparison with 0 work.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If

    End Sub
   
End Class
