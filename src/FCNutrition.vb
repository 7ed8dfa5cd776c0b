''' <summary>
''' Runs a timed quiz from a pipe-delimited question file. On load it reads every line of the file
''' into the ListView (set invisible there) and selects the only lesson, which draws the first
''' question. Each draw, whether from the lesson choice or the next button, picks a random row and
''' keeps it in item1. The row's statement fields are shown, and its answer and explanation go into
''' Tampon and Tampon2. The answer button and the countdown timer then grade or expire that stored
''' row, so a question must be drawn before either can run.
''' </summary>
Public Class FCNutrition
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\Nutrition1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    Dim item1 As ListViewItem
    Private Sub FCNutrition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' This must run before the lesson is added and selected, because selecting index 0 raises
        ' SelectedIndexChanged, which only draws a question when the ListView already holds rows.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Nutrition1.txt", "|")
        ChoixLecon.Items.Add("Nutrition 1")
        ChoixLecon.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Returns True whenever no exception is thrown, including when the file does not exist. The
    ''' separator argument is ignored because it is always reset to a pipe.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '-------------------------------------------------------------
        Dim items() As String
        Dim alList As New ArrayList
        Dim bolResult As Boolean = False
        Dim lvi As ListViewItem
        Dim SR As System.IO.StreamReader
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1

            End If
            sSeperator = "|"
            SR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = SR.ReadLine
                    If sLine IsNot Nothing Then
                        ' Each line becomes one row. Fields 0 and 1 are the two statement parts,
                        ' field 2 is the expected answer and field 3 is the explanation, so every
                        ' line needs at least four fields for a draw to succeed.
                        items = sLine.Split(CChar(sSeperator))
                        lvi = New ListViewItem(items)
                        ListView1.Items.Add(lvi)
                    End If
                Loop While sLine IsNot Nothing
                SR.Close()
            End If
            bolResult = True
         
        Catch ex As Exception
           
        End Try
        Return bolResult
    End Function
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged

        If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd returns a value from 0 up to but not including 1, so the index falls between 0
            ' and Count-1; for example, 10 rows and Rnd 0.57 give Int(5.7), which is row 5.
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
        Explication.Text = ""
         ' This repeats the lesson-selection draw: it restarts the 180 countdown and loads a fresh
         ' random row, possibly the same row as before.
         If ChoixLecon.SelectedIndex = 0 AndAlso ListView1.Items.Count > 0 Then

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
        ' The typed answer must match the stored answer text exactly. The two conditions are
        ' complementary, so exactly one verdict is applied.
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

        ' Chrono holds digits, and its text is converted to a number, decremented and written
        ' back, so the quiz expires after 180 ticks from the last draw.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' This reads the answer field from item1 directly, the same value that Tampon received
            ' at the draw.
            SolutionOk.Text = item1.SubItems(2).Text
        End If

    End Sub
End Class
