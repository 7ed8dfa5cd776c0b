' Runs a timed homonym quiz. The load handler reads pipe-separated prompt and answer lines from a
' fixed file into a hidden ListView, then picks a random row: it shows the row's first field and
' keeps the second in the hidden Tampon control. The next button resets the display and picks
' another row. The answer button compares the Solution text with Tampon, while each timer tick
' counts Chrono down from 180. The fields i and item1 carry the chosen row between handlers.
Imports System.IO
Public Class PAHomonyme

    ''' <summary>
    ''' Fill_TreeView1 falls back to this path only when it is given an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\Homonyme.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    Private Sub PAHomonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        ' Chrono holds the countdown as a numeric string, which Timer1_Tick and BtnReponses_Click
        ' convert implicitly.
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
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\Homonyme.txt", "|")

        Randomize()
        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        y = ListView1.Items.Count
        ' Rnd returns a value from 0 up to but not including 1, so i runs from 0 to y-1; with y =
        ' 10 and Rnd = 0.57, i = Int(5.7) = 5.
        i = Int((y * Rnd()) + 0)
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        ' The second field becomes the expected answer, so every file line needs at least one "|",
        ' or SubItems(1) does not exist.
        Tampon.Text = item1.SubItems(1).Text
    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Primaire\Homonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As New ArrayList()
        Dim bSuccess As Boolean = False

        Try

            Dim s As String = ""
            Dim splitch() As Char
            Dim lvi As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' A missing file makes this constructor throw, so the method returns False and the
            ' list stays empty, which the callers report with a message.
            Dim sr As StreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = System.Windows.Forms.View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    s = sr.ReadLine
                    If Not s Is Nothing Then
                        splitch = New Char() {CType(sSeperator, Char)}
                        Dim arr1() As String = s.Split(splitch)

                        ' The split fields fill the item's text and subitems in order, so the
                        ' first field is the prompt and the second the answer.
                        lvi = New ListViewItem(arr1)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until s Is Nothing
                sr.Close()
            End If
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
        ' Restarts the countdown even when the previous answer stopped the timer.
        Timer1.Start()
        Chrono.Text = "180"

        Randomize()
        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        y = ListView1.Items.Count
        i = Int((y * Rnd()) + 0)
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        Tampon.Text = item1.SubItems(1).Text
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        item1 = ListView1.Items(i)
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' An exact match stops the timer and disables Solution, so the shown result cannot change
        ' until the next question.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        ' This test is the complement of the one above, so exactly one of the two branches runs.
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

        ' The text is converted to a number, decremented and written back, so a start value of 180
        ' reaches 0 after 180 ticks and then locks the input.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub
End Class
