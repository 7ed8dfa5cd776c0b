''' <summary>
''' A timed quiz form: it loads pipe-separated lines into the hidden ListView1, where each line's
''' first field is a question and its second field is the answer. Selecting the lesson or clicking
''' BtnSuivant picks a random row. It shows the question in Enonce, keeps the answer in the hidden
''' Tampon box, and restarts a 180-step countdown in Chrono. BtnReponse reveals the answer, compares
''' the typed Solution against Tampon, and shows the found or missed marks. Timer1 counts Chrono
''' down and, at zero, shows the time-up marks and locks Solution.
''' </summary>
Public Class C2Langue1
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing when this initializer runs, so the path starts at "\SYVEBEX". It is
    ''' used only when Fill_TreeView1 gets an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2Langue.txt"
    ''' <summary>
    ''' i is reused: it first holds the row count, then the randomly chosen row index.
    ''' </summary>
    Dim i, y, k As Integer
    Dim item1 As ListViewItem

    Private Sub C2Langue1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' This must run before SelectedIndex is set to 0, because that raises
        ' SelectedIndexChanged, which immediately reads a row of ListView1.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\CYCLE2\C2Langue.txt", "|")
        ChoixLecon.Items.Add("Figure de style")
        ChoixLecon.SelectedIndex() = 0
    End Sub
    ''' <summary>
    ''' Each line becomes one ListView row whose subitems are its fields. The function returns True
    ''' only if no exception occurred; any exception is caught and gives False. The separator
    ''' argument is always replaced by "|".
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim NewItems As New ArrayList
        Dim TreeRead As IO.StreamReader
        Dim RecLine As String
        Dim ret As String()
        Dim vrtListView1Item As ListViewItem
        Dim success As Boolean = False
        Try
            RecLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            TreeRead = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    RecLine = TreeRead.ReadLine
                    If Not RecLine Is Nothing Then
                        ' For example, "Question|Answer" splits into SubItems(0) "Question" and
                        ' SubItems(1) "Answer".
                        ret = RecLine.Split(sSeperator)
                        vrtListView1Item = New System.Windows.Forms.ListViewItem(ret)
                        ListView1.Items.Add(vrtListView1Item)
                    End If
                Loop While Not RecLine Is Nothing
                TreeRead.Close()
            End If
            success = True
        Catch ex As Exception
        End Try
        Return success
    End Function
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count()
            ' Rnd() is in [0,1), so the index runs from 0 to count minus one. With 20 rows and Rnd
            ' 0.47, 9.4 becomes 9. If ListView1 is empty, Item(0) throws.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(0).Text
            ' The chosen line must have at least two fields, or SubItems(1) throws.
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub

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

        ' With any other selection, only the screen is reset and no new question is chosen.
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count()
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(1).Text

        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        Reponse.Text = Tampon.Text

        ' The match is an exact string comparison. Because the two Ifs test opposite conditions,
        ' exactly one of them runs.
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
        ' Chrono's text is converted to a number, decremented, and written back. For example,
        ' "180" becomes 179, which reaches 0 after 180 ticks.
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Solution.Enabled = False

        End If
    End Sub
End Class
