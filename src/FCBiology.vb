' Runs a timed quiz: each line of a pipe-separated text file becomes a row of a hidden ListView,
' and a random row is drawn as the current question. Load fills the list before it adds and
' selects the lesson, because that selection draws the first question. Between the draw, the
' answer check and the timer, the current row lives in item1 and in the hidden Tampon and Tampon2
' boxes. Tampon holds the expected answer and Tampon2 the explanation.
Imports System.IO

Public Class FCBiology
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing here, so textfile1 is the root-relative path
    ''' "\SYVEBEX\Questionnaire\F1F5\Biology1.txt".
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\Biology1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    ''' <summary>
    ''' The currently drawn row. Timer1_Tick reads its answer column again when time runs out.
    ''' </summary>
    Dim item1 As ListViewItem
    Private Sub FCBiology_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' If reading fails or yields no rows, the lesson is never added, so no question is drawn
        ' and the timer never starts.
        If Not Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Biology1.txt", "|") OrElse ListView1.Items.Count = 0 Then
            MessageBox.Show("The question file could not be read.")
            Return
        End If
        ChoixLecon.Items.Add("Biology")
        ' Setting the index raises SelectedIndexChanged, which starts the countdown and draws the
        ' first question.
        ChoixLecon.SelectedIndex = 0
    End Sub
    'Creation DB
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items() As String
        Dim found As New ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Try
            Dim s As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            Dim sr As New System.IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If s IsNot Nothing Then
                        Dim stData As String = s
                        ' Splits on the single character "|". A line without it gives a
                        ' one-element array.
                        items = stData.Split(sSeperator)
                        item = New ListViewItem(items)
                        ListView1.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                sr.Close()
            End If
            b = True
        Catch ex As Exception
        End Try
        Return b
    End Function
    'Affichage mot au hasard
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text() = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd() is below 1, so the index stays within 0 to Count-1. With 40 rows and Rnd() =
            ' 0.73, 40 × 0.73 = 29.2 and Int gives 29. Rows need at least four fields, or reading
            ' column 3 throws.
            i = Int(i * Rnd())
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(2).Text
            Tampon2.Text = item1.SubItems.Item(3).Text
        End If
    End Sub
    'Bouton Suivant
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Clears the previous answer and restores the button before drawing the next question the
        ' same way the lesson selection does.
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
            Chrono.Text() = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * Rnd())
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(2).Text
            Tampon2.Text = item1.SubItems.Item(3).Text
        End If
    End Sub
    'Bouton Reponse
    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer and explanation are shown whatever was typed. The comparison is
        ' exact and case-sensitive.
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text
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
    'Chronometre
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Chrono
            ' The text is converted to a number and back, so "180" becomes "179" on each tick.
            .Text -= 1
        End With
        ' At zero the timer stops, input is locked and the stored answer from column 2 is
        ' revealed.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            SolutionOk.Text = item1.SubItems.Item(2).Text
        End If
    End Sub
End Class
