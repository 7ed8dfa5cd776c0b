' Runs a timed quiz. Questions come from a pipe-separated text file and are loaded into a hidden
' ListView. One row is drawn at random and its fields are shown, then the user's typed answer is
' compared with the stored one. The ListView is the question store that every handler reads, and
' item1 keeps the current row so the timer can reveal its answer. Loading must finish before the
' lesson selection triggers the first draw. Timer1 counts Chrono down from 180 until an answer is
' checked or zero is reached.
Imports System.IO

Public Class FCSport
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\Sport1.txt"
    ''' <summary>
    ''' i is reused: it first holds the row count, then the random row index.
    ''' </summary>
    Dim i, y, k As Integer
    ''' <summary>
    ''' The row currently on screen; Timer1_Tick reads its answer column when time runs out.
    ''' </summary>
    Dim item1 As ListViewItem

    Private Sub FCSport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ' The list is never shown and only serves as storage for the loaded rows.
        ListView1.Visible = False
        SolutionOk.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Sport1.txt", "|")
        ChoixLecon.Items.Add("Sport")
        ' This selection change runs ChoixLecon_SelectedIndexChanged, which draws the first
        ' question, so it has to come after the file is loaded.
        ChoixLecon.SelectedIndex = 0

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TheArray() As String
        Dim _ArrayList As ArrayList = New ArrayList
        Dim Result As Boolean = False
        Dim lvi As ListViewItem
        Dim testfile As System.IO.StreamReader
        Dim str As String
        Try
            str = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            testfile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file. Each line becomes one row,
                ' so "Q|R|A|E" gives sub-items 0 to 3. The handlers read four sub-items, so each
                ' line needs at least four fields.
                Do
                    str = testfile.ReadLine
                    If Not str Is Nothing Then
                        TheArray = str.Split(sSeperator)
                        lvi = New ListViewItem(TheArray)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                testfile.Close()
            End If
            ' Result becomes True only if no exception occurs; any error is shown in a message box
            ' and False is returned.
            Result = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index runs from 0 to Count - 1. For example,
            ' with 40 lines and Rnd = 0.99, Int(39.6) = 39. If the file gave no lines, Count is 0
            ' and this block is skipped.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        SolutionOk.Text = ""
        SolutionOk.Visible = True
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Explication.Text = ""
        ' Uses the same random draw as the lesson handler and restarts the countdown at 180 for
        ' the new question.
        If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If

    End Sub
    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text
        ' Exact text match against column 2; column 3 is shown as the explanation whatever the
        ' outcome. Both branches stop the countdown.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If
        If Not Solution.Text = Tampon.Text Then
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        With Me.Chrono
            ' The label text is converted to a number, decremented and stored back as text, so
            ' "180" becomes "179".
            .Text -= 1
        End With
        ' When zero is reached, the answer from item1's column 2 is revealed, the same value
        ' Tampon holds.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            SolutionOk.Text = item1.SubItems(2).Text
        End If
    End Sub

End Class
