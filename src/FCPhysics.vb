''' <summary>
''' Runs a timed physics quiz: a pipe-delimited text file is loaded into a hidden ListView that acts
''' as the question bank, and a random row is drawn when the lesson is selected or Next is pressed.
''' The row's fields fill the statement labels, with Tampon holding the expected answer and Tampon2
''' the explanation. Timer1 counts Chrono down from 180, and either the Answer button or reaching
''' zero stops it and reveals the answer. The item1 field keeps the current row so the timer can
''' show its answer.
''' </summary>
Public Class FCPhysics
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\Physics1.txt"
    Dim i, y, k As Integer

    Dim item1 As System.Windows.Forms.ListViewItem
    Private Sub FCPhysics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False
        SolutionOk.Visible = True
        Me.Text = My.Application.Info.AssemblyName


        ' The file must be loaded before the lesson entry is added and selected, because setting
        ' SelectedIndex raises SelectedIndexChanged, which exits without drawing a question while
        ' the list is empty.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Physics1.txt", "|")
        ChoixLecon.Items.Add("Physics")
        ChoixLecon.SelectedIndex = 0
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
                               Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bStatus As Boolean = False
        Dim aColumns As String()

        Try
            Dim ligne As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so every call splits on "|" whatever the
            ' caller passes.
            sSeperator = "|"
            Dim datafile As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Dim lvi As ListViewItem
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ligne = datafile.ReadLine
                    If Not (ligne Is Nothing) Then
                        ' Each line becomes one row, and the selection handlers read fields 0 to
                        ' 3, so each line needs at least four fields.
                        aColumns = ligne.Split(sSeperator)
                        lvi = New ListViewItem(aColumns)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until (ligne Is Nothing)
                datafile.Close()
            End If
            ' Any exception while reading is caught and leaves bStatus False, so the function
            ' returns False instead of throwing.
            bStatus = True
        Catch ex As Exception

        End Try
        Return bStatus
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ListView1.Items.Count = 0 Then Exit Sub

        If ChoixLecon.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so truncating gives an index from 0 to Count-1; with
            ' 10 rows and Rnd 0.57, 5.7 truncates to row 5.
            i = Int(i * (Rnd() + 0))

            item1 = ListView1.Items(i)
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
        If ListView1.Items.Count = 0 Then Exit Sub
        If ChoixLecon.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))

            item1 = ListView1.Items(i)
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
        ' The typed answer must equal the stored answer text exactly, and both outcomes stop the
        ' timer.
        If Solution.Text = Tampon.Text Then

            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If

        If Solution.Text <> Tampon.Text Then

            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text, so each tick converts it to a number, subtracts one and
        ' writes it back.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' Takes the answer from the current row, the same text that Tampon holds.
            SolutionOk.Text = item1.SubItems(2).Text

        End If

    End Sub

End Class
