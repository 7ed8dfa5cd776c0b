' Runs a timed quiz from a pipe-separated text file loaded into a hidden ListView, where column
' one is the question and column two the expected answer. Load and the Next button both reset the
' screen, set the chrono to 180 and pick a random row, copying its answer into the hidden Tampon
' box. Timer1 counts down and locks the Solution input at zero. The Answer button reveals Tampon
' and judges the typed Solution against it.
Imports System.Media
Imports System.IO
Public Class PATic
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Primaire\PATic.txt"
    ''' <summary>
    ''' Index of the current question row; BtnReponses_Click reads it again after the pick.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    Private Sub PATic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' Rows are loaded only here, so Next picks again from what is already in the list.
        Call Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Primaire\PATic.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        y = ListView1.Items.Count
        ' Rnd is in [0,1), so Int gives 0 to y-1; e.g. y = 5 and Rnd 0.93 gives Int(4.65) = 4, the
        ' last row.
        i = Int(y * Rnd() + 0)
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        ' A row with fewer than two columns makes SubItems(1) throw; Tampon holds the answer out
        ' of sight until BtnReponse is pressed.
        Tampon.Text = item1.SubItems(1).Text
    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Tic.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrList As ArrayList = New ArrayList
        Dim bRet As Boolean = False

        Try
            Dim Mystring As String = ""
            Dim s As String()
            Dim lvt As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' An unopenable file throws here, before the Exists check; the Catch swallows it and
            ' the function returns False with the list left empty, which Load reports.
            Dim MyStreamReader As New StreamReader(sPath)

            If (System.IO.File.Exists(sPath)) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    Mystring = MyStreamReader.ReadLine
                    If Not Mystring Is Nothing Then
                        ' Each line becomes one row: the first field is the item text, the later
                        ' fields its subitems.
                        s = Mystring.Split(sSeperator)
                        lvt = New System.Windows.Forms.ListViewItem(s)
                        ListView1.Items.Add(lvt)
                    End If
                Loop Until Mystring Is Nothing
                MyStreamReader.Close()
            End If
            bRet = True

        Catch ex As Exception

        End Try
        Return bRet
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
            Exit Sub
        End If
        y = ListView1.Items.Count
        i = Int(y * Rnd() + 0)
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
        ' The comparison is exact, and the two Ifs are complementary, so exactly one result pair
        ' is shown and the timer stops either way.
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
        ' Chrono keeps the count as text; -= converts it to a number and back, so "180" becomes
        ' "179".
        Chrono.Text -= 1
        ' Stopping at 0 keeps the count from going negative and locks Solution, after which
        ' BtnReponse only reveals the answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub
End Class
