' Runs a timed computer-science quiz. On load, every line of a pipe-separated text file becomes a
' row in a hidden ListView, which serves as the question bank. Selecting the lesson or clicking
' Next draws a random row: columns 0 and 1 become the two statement labels, column 2 the expected
' answer and column 3 the explanation, both held in hidden Tampon labels. The answer button and
' the timer's expiry both stop the timer and reveal the stored answer.
Imports System.Windows
Imports System.IO
Public Class FCICT
    Private Sub FCICT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SolutionOk.Text = ""
        Me.Solution.Text = ""
        Me.Enonce2.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        Me.Solution.Enabled = True
        Me.ListView1.Visible = False
        Me.SolutionOk.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        ' The list must be filled before the lesson item is added and selected. Setting
        ' SelectedIndex then raises SelectedIndexChanged, which only draws a question when the
        ' list already has rows.
        Me.Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\ComputerScience1.txt", "|")
        Me.ChoixLecon.Items.Add("Computer Science")
        Me.ChoixLecon.SelectedIndex = 0
    End Sub
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing here, so this path begins with "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\ComputerScience1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    ''' <summary>
    ''' Holds the current row; Timer1_Tick reads its answer column when time runs out.
    ''' </summary>
    Dim item1 As ListViewItem
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrReadData() As String, arrList As New ArrayList(), itm As ListViewItem, _
        IM As New Boolean()
        Dim FichLire As IO.StreamReader
        Try
            Dim OneLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every line is split on the pipe whatever
            ' the caller passes.
            sSeperator = "|"
            FichLire = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    OneLine = FichLire.ReadLine()
                    If Not OneLine Is Nothing Then
                        arrReadData = OneLine.Split(sSeperator)
                        ' Each field becomes one subitem. The question-drawing code reads subitems
                        ' 0 to 3, so each row needs at least four fields.
                        itm = New ListViewItem(arrReadData)
                        Me.ListView1.Items.Add(itm)
                    End If
                Loop While Not OneLine Is Nothing
                FichLire.Close()
            End If
            IM = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return IM
    End Function
    '
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If Me.ChoixLecon.SelectedIndex = 0 AndAlso Me.ListView1.Items.Count > 0 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Randomize()
            i = Me.ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index ranges from 0 to Count - 1. For example,
            ' 40 rows and Rnd 0.5 give row 20.
            i = Int(i * (Rnd() + 0))
            Me.item1 = Me.ListView1.Items.Item(i)
            Me.Enonce1.Text = item1.SubItems(0).Text
            Me.Enonce2.Text = item1.SubItems(1).Text
            Me.Tampon.Text = Me.item1.SubItems(2).Text
            Me.Tampon2.Text = Me.item1.SubItems(3).Text
        End If
    End Sub
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Me.Solution.Text = ""
        Me.SolutionOk.Text = ""
        Me.SolutionOk.Visible = True
        Me.Enonce2.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        Me.Solution.Enabled = True
        Me.BtnReponse.Text = "Answer"
        Me.BtnReponse.BackColor = Color.Turquoise
        Me.Explication.Text = ""
        ' This repeats the draw in ChoixLecon_SelectedIndexChanged after the controls from the
        ' previous question are cleared.
        If Me.ChoixLecon.SelectedIndex = 0 AndAlso Me.ListView1.Items.Count > 0 Then
            Me.Timer1.Start()
            Me.Chrono.Text = "180"
            Randomize()
            i = Me.ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            Me.item1 = Me.ListView1.Items.Item(i)
            Me.Enonce1.Text = item1.SubItems(0).Text
            Me.Enonce2.Text = item1.SubItems(1).Text
            Me.Tampon.Text = Me.item1.SubItems(2).Text
            Me.Tampon2.Text = Me.item1.SubItems(3).Text
        End If
    End Sub
    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Me.Solution.Enabled = False
        Me.SolutionOk.Text = Me.Tampon.Text
        Me.Explication.Text = Me.Tampon2.Text
        ' The typed text must match the stored answer exactly. The two conditions are
        ' complementary, so exactly one branch runs.
        If Me.Solution.Text = Me.Tampon.Text Then
            Me.Timer1.Stop()
            Me.Solution.Enabled = False
            Me.BtnReponse.Text = "Good"
            Me.BtnReponse.BackColor = Color.LightGreen
        End If
        If Me.Solution.Text <> Me.Tampon.Text Then
            Me.Timer1.Stop()
            Me.BtnReponse.Text = "Not"
            Me.BtnReponse.BackColor = Color.OrangeRed
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented, and written back as text, starting
        ' from 180.
        Me.Chrono.Text = (Me.Chrono.Text) - 1
        If Me.Chrono.Text = 0 Then
            Me.Timer1.Stop()
            Me.Solution.Enabled = False
            Me.BtnReponse.Text = "Faux"
            Me.BtnReponse.BackColor = Color.OrangeRed
            ' The answer is taken from the current row itself rather than from Tampon, so both
            ' hold the same value.
            Me.SolutionOk.Text = Me.item1.SubItems(2).Text
        End If
    End Sub
End Class
