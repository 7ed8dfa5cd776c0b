' Runs a timed quiz from the lines of a pipe-separated file, loaded into a hidden ListView. One
' row is drawn at random: its first field is shown as the question, and its second field is kept
' in the hidden Tampon box as the answer. The user types into Solution and presses BtnReponse to
' be judged against Tampon, while Timer1 counts Chrono down from 180. Load must run first to fill
' ListView1, and BtnSuivant only draws again from that same list.
Imports System.IO
Public Class PAMasculinFeminin
    ''' <summary>
    ''' Fill_TreeView1 falls back to this path only when it is given an empty one.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\MasculinFeminin.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    Private Sub PAMasculinFeminin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\MasculinFeminin.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        y = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so Int gives an index from 0 to y-1; with 5 rows and Rnd
        ' 0.73, 5*0.73=3.65 gives row 3.
        i = Int(y * Rnd())
        Enonce.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        ' SubItems(1) is the text after the first "|", so every line in the file needs at least
        ' two fields.
        Tampon.Text = item1.SubItems(1).Text
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\MasculinFeminin.txt", _
         Optional ByVal sSeperator As String = "|") As Boolean

        ' will contain returned value
        Fill_TreeView1 = False

        ' used to create the treeView list
        Dim ar As New ArrayList()

        ' A missing or unreadable file makes the StreamReader constructor throw, so the Catch
        ' returns False and ListView1 stays empty, which Load then reports.
        Try

            ' a string to hold data from file
            Dim s As String = ""

            ' if no file path passed, set as default
            If Len(sPath) = 0 Then sPath = textfile1

            ' where to break the line
            sSeperator = "|"

            '' open the file for read
            Dim sFile As New System.IO.StreamReader(sPath)

            ' does the file exist ?
            If (File.Exists(sPath)) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' s starts as an empty string so the loop runs at least once; ReadLine returns
                ' Nothing at end of file, which ends it.
                While (s IsNot Nothing)

                    ' read one line
                    s = sFile.ReadLine()

                    If s IsNot Nothing Then

                        ' split the line there is a "|"
                        Dim sArray() As String = s.Split(sSeperator)

                        ' build the list item
                        Dim itm As New ListViewItem(sArray)
                        ' Each split field becomes one column: the first is the item text and the
                        ' rest are subitems.
                        ListView1.Items.Add(itm)
                    End If

                End While

                ' close the file reader
                sFile.Close()

            End If


            ' got here, so everything must be OK for s return True
            Fill_TreeView1 = True

        Catch e As Exception

            ' failed for some reason, so return False

        End Try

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
        ' Draws with replacement, so the same question can come up again.
        i = Int(y * Rnd())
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
        ' The answer is revealed before judging, whatever the outcome.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' Exact string match against Tampon; either branch stops the timer and disables Solution,
        ' so only one answer is judged per question.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        If Not Solution.Text = Tampon.Text Then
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
        ' Chrono's text is converted to a number, decreased by one and written back, so from 180
        ' it takes 180 ticks to reach 0.
        Chrono.Text -= 1
        ' Time-up disables Solution but leaves BtnReponse usable, which then only reveals the
        ' answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub
End Class
