''' <summary>
''' Runs a timed flashcard quiz. On load, it reads a pipe-separated text file into ListView1, one
''' row per line, with the first field as the question and the second as the answer. A random row
''' index is stored in i and that row's first column is shown in Enonce. The answer button later
''' reads column 1 of the same row, so i links a question to its answer. Timer1 counts Chrono down
''' from 180 by one per tick and stops at zero, while the next button restarts the countdown and
''' draws a new row.
''' </summary>
Public Class FCGeography

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub FCGeography_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        Const myPrivatePlacesFile As String = "C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt"
        Fill_TreeView1(myPrivatePlacesFile)
        Timer1.Start()
        ' The countdown is kept as text in Chrono and restarts at 180 ticks.
        Chrono.Text = 180
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Randomize()
        ' An empty list means the file gave no rows, so no question is drawn and Enonce keeps its
        ' text.
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so Int gives 0 to y-1; for example, y=4 and Rnd=0.9
            ' give Int(3.6)=3, the last row.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim vTempSplit() As String
        Dim tempArr As New ArrayList
        Dim RVal As Boolean = False

        Try
            Dim sTemp As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)
            Dim Choix As ListViewItem
            If IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sTemp = sr.ReadLine
                    If Not sTemp Is Nothing Then
                        ' A line such as "Q|A" gives two fields: the first becomes the item text,
                        ' and the second becomes SubItems(1), which BtnReponse shows.
                        vTempSplit = sTemp.Split(sSeperator)
                        Choix = New System.Windows.Forms.ListViewItem(vTempSplit)
                        ListView1.Items.Add(Choix)
                    End If
                Loop Until sTemp Is Nothing
                sr.Close()
            End If

            RVal = True

        Catch ex As Exception
        End Try

        ' Returns True only when no exception was raised before RVal was set.
        Return RVal
    End Function
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click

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
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub

    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            ' Reuses the index drawn by the last load or next click, so the answer matches the
            ' question shown.
            item1 = ListView1.Items.Item(i)
            Reponse.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, reduced by one and stored back as text.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then Timer1.Stop()
    End Sub


End Class
