''' <summary>
''' Shows a random question from a pipe-separated text file, with a button that reveals its answer
''' and a 180-second countdown. Load fills a hidden ListView from the file, one row per line, then
''' picks a row. The next button picks another row and restarts the countdown. The row index i is
''' set by Load and the next button and read by the answer button, so the answer shown matches the
''' question last shown.
''' </summary>
Public Class BepcExoEspagnol2


    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol2.txt"
    Private Sub BepcExoEspagnol2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol2.txt", "|")
        Timer1.Start()
        Chrono.Text = 180
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int gives an index from 0 to y - 1; with 5 rows
            ' and Rnd 0.73, 5 × 0.73 = 3.65 and row 3 is shown.
            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub

    Dim i As Integer
    Dim y As Integer
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol2.txt", Optional ByVal sSeperator As String = "|") As [Boolean]

        Dim a() As String
        Dim objs As New ArrayList
        Fill_TreeView1 = False
        Dim lvi1 As ListViewItem
        Try
            Dim store As String
            store = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overridden, so every line is split on the pipe.
            sSeperator = "|"

            Dim sr As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    store = sr.ReadLine()
                    If Not store Is Nothing Then
                        ' A line "question|answer" becomes an item whose text is the question and
                        ' whose SubItems(1) is the answer.
                        a = store.Split(New Char() {sSeperator})
                        lvi1 = New ListViewItem(a)
                        ListView1.Items.Add(lvi1)
                    End If
                Loop While Not store Is Nothing
                sr.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try
    End Function

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = 180
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub
    Dim item1 As ListViewItem
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            item1 = ListView1.Items(i)
            ' Needs at least one pipe in the chosen line, otherwise the row has no SubItems(1).
            Reponse.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' VB converts the label text to a number and back on each tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()

        End If
    End Sub

End Class
