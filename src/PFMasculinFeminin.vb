''' <summary>
''' A quiz form reads pipe-separated lines from a text file into a hidden ListView, picks a random
''' row, shows its first field as the prompt and keeps its second field in the hidden Tampon control
''' as the expected answer. Timer1 counts Chrono down from 120. BtnReponse reveals the stored answer
''' and compares it with what was typed in Solution to show the success or failure visuals.
''' BtnSuivant resets the visuals and draws another row from the rows already loaded. The drawing
''' code and the answer handler both use the index i, so a row must be drawn before an answer is
''' checked.
''' </summary>
Public Class PFMasculinFeminin
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\MasculinFeminin.txt"
    Dim i As Integer  ' détermine le RND'
    Dim y As Integer  ' détermine le nombre total des listes'
    Dim item1 As ListViewItem  ' détermine la réponse en français'

    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    Private Sub PFMasculinFeminin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        ' The rows must be loaded before the random draw below, because the draw depends on
        ' ListView1 holding at least one item.
        Fill_TreeView1()
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so Int(y*Rnd()) gives 0 to y-1; for example, with 10
            ' rows and Rnd 0.73 the index is 7.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' Each line needs a second field after the separator, or SubItems(1) does not exist.
            Tampon.Text = item1.SubItems(1).Text

        End If

    End Sub

    ''' <summary>
    ''' The function returns True once the whole file has been read. Any exception is swallowed and
    ''' the result stays False, and any rows added before the failure remain. A missing file makes
    ''' the StreamReader constructor throw before File.Exists is tested.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\MasculinFeminin.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrStrings As ArrayList = New ArrayList
        Fill_TreeView1 = False

        Try
            Dim cChapter As String = ""
            Dim arrChapter() As String
            Dim oListViewItem As ListViewItem

            'Test Parameter
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is forced to "|" whatever argument was passed.
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of file, which skips the add and ends the
                    ' loop.
                    cChapter = objReader.ReadLine()

                    If cChapter IsNot Nothing Then
                        ' A line such as "A|B" becomes an item with text A and subitem B.
                        arrChapter = cChapter.Split(sSeperator)
                        oListViewItem = New ListViewItem(arrChapter)
                        ListView1.Items.Add(oListViewItem)
                    End If

                Loop Until cChapter Is Nothing
                objReader.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Draws are independent, so the same row can come up again.
    ''' </summary>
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

        ' i still holds the index from the last draw.
        item1 = ListView1.Items(i)
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' The comparison is exact and case-sensitive. The second test is its complement, so
        ' exactly one outcome is shown.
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
        ' The label text is converted to a number and written back, so "120" becomes "119".
        Chrono.Text -= 1
        ' At zero Solution is locked, so the answer can still be revealed but is no longer scored.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If

    End Sub


End Class
