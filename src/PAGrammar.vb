''' <summary>
''' Loads pipe-separated lines from a text file into a hidden ListView, then shows a random row's
''' first field as instructions and its second field as the statement, with a 180-second countdown.
''' Load and the next button both pick a row into the shared index i. The answer button reads the
''' third field of that same row, so the answer always matches the latest pick. Each timer tick
''' lowers the countdown label by one and stops the timer at zero.
''' </summary>
Public Class PAGrammar
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\Grammar.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Private Sub PAGrammar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        ' The path given equals textfile1, so the parameter's default path is never used here.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\Grammar.txt", "|")
        Timer1.Start()
        Chrono.Text = "180"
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
            ' Rnd returns a value in [0, 1), so i falls in 0 to y-1; with y = 4 and Rnd = 0.9, i =
            ' Int(3.6) = 3.
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items(i)
            ' Each line needs at least two fields, or SubItems(1) throws.
            Enonce.Text = item1.SubItems(1).Text
        End If
    End Sub


    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Primaire\Grammar.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim alFromFile As New ArrayList
        Dim bGotData As Boolean = False
        Dim oneLine() As String
        Dim newItem As ListViewItem
        Try
            Dim sWholeLine As String = ""
            If (Len(sPath) = 0) Then
                sPath = textfile1
            End If
            ' Any separator passed in is replaced with a pipe.
            sSeperator = "|"
            ' The reader is opened before the Exists check, so a missing file throws into the
            ' Catch and the function returns False with no rows.
            Dim fs As New System.IO.StreamReader(sPath)
            If (System.IO.File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sWholeLine = fs.ReadLine
                    If Not sWholeLine Is Nothing Then
                        ' The first field becomes the item text and the rest become subitems 1, 2
                        ' and so on.
                        oneLine = sWholeLine.Split(CChar(sSeperator))
                        newItem = New System.Windows.Forms.ListViewItem(oneLine)
                        ListView1.Items.Add(newItem)

                    End If
                Loop Until (sWholeLine Is Nothing)
                fs.Close()
            End If
            bGotData = True
        Catch ex As Exception
        End Try
        Return bGotData
    End Function
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = "180"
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
            Consignes.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            item1 = ListView1.Items(i)
            ' The row needs a third field for SubItems(2).
            Reponse.Text = item1.SubItems(2).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted implicitly, so "180" becomes 179 and is written back as
        ' text.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub

End Class
