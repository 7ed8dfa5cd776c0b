''' <summary>
''' A timed quiz form that loads a pipe-separated question file into a hidden ListView, one row per
''' line, and shows a random row when the lesson is selected or Next is clicked. Each row's first
''' four fields go into Enonce1, Enonce2 and the hidden buffers Tampon (expected answer) and Tampon2
''' (explanation). The answer button checks the typed Solution against Tampon. Timer1 counts Chrono
''' down from 180, and item1 holds the current row so the timeout can show its answer.
''' </summary>
Public Class FCAdditionalMath
    Dim chemin As String
    ''' <summary>
    ''' chemin is Nothing at this point, so the path is just the literal "\SYVEBEX\..." string. It
    ''' is used only when Fill_TreeView1 gets an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\AdditionalMath1.txt"
    Dim i, y, k As Integer
    Dim item1 As ListViewItem
    Private Sub FCAdditionalMath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' The list must be filled before SelectedIndex is set below, because setting it raises
        ' ChoixLecon_SelectedIndexChanged, which draws from ListView1; on failure the lesson is
        ' never added, so no draw happens.
        If Not Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\AdditionalMath1.txt") Then
            MessageBox.Show("The question file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ChoixLecon.Items.Add("Additional Mathematics")
        ChoixLecon.SelectedIndex = 0

    End Sub
    'Fonction de remplissage
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim aDivisions() As String
        Dim aList As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so only "|" ever splits a line.
            sSeperator = "|"
            ' Opening the reader throws for a missing file, so that case ends in the Catch and
            ' returns False.
            Dim SR As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = SR.ReadLine
                    If Not sLine Is Nothing Then
                        ' For a line "2+2?|x|4|sum", fields 0 to 3 become Enonce1, Enonce2, the
                        ' expected answer "4" and the explanation; a row with fewer than four
                        ' fields makes SubItems(3) throw when drawn.
                        aDivisions = sLine.Split(CChar(sSeperator))
                        Dim itm As New ListViewItem(aDivisions)

                        ListView1.Items.Add(itm)
                    End If
                Loop Until sLine Is Nothing
                SR.Close()
            End If
            ' Reached only if no exception occurred; the empty Catch turns any read error into
            ' False.
            bRet = True

        Catch ex As Exception
        End Try

        Return bRet

    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd is in [0,1), so with 10 rows Int(10 * 0.97) = 9, keeping i within 0 to Count-1;
            ' with no rows i is 0 and Item(0) throws.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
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

        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Same draw as on lesson selection, so the same question can come up twice in a row.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text
        ' Exact string match: case, spaces and formatting must equal the file's answer field.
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
        ' Chrono.Text is converted to a number, decremented and written back as text on every
        ' tick.
        Chrono.Text -= 1

        ' At zero the question is scored wrong and the expected answer is taken from the current
        ' row in item1.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            SolutionOk.Text = item1.SubItems(2).Text
        End If
    End Sub

End Class
