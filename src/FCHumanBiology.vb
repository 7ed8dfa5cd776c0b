' A timed quiz form that loads a pipe-delimited question file into a hidden ListView, one row per
' line, then shows one randomly drawn row at a time. Choosing the lesson or pressing Next draws a
' row, displays its first two fields as the question, and keeps the expected answer and
' explanation in Tampon and Tampon2. The Answer button compares the typed Solution against Tampon,
' while Timer1 counts Chrono down from 180 and reveals the answer at zero. The fields i and item1
' carry the drawn row between these handlers.
Imports System.IO

Public Class FCHumanBiology
    Inherits System.Windows.Forms.Form

    Dim chemin As String
    ''' <summary>
    ''' chemin holds Nothing when this initializer runs, and &amp; treats it as an empty string, so
    ''' textfile1 starts with "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\HumanBiology1.txt"
    Dim i, y, k As Integer
    Dim item1 As ListViewItem

    Private Sub FCHumanBiology_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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
        ' The rows must be loaded before SelectedIndex is set below, because that assignment
        ' raises ChoixLecon_SelectedIndexChanged, which draws from ListView1.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\HumanBiology1.txt", "|")

        ChoixLecon.Items.Add("Human Biology")
        ChoixLecon.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Returns True only when reading finishes without an exception. Every line becomes one
    ''' ListView row, and the handlers read SubItems 0 to 3, so each line needs at least four
    ''' fields.
    ''' </summary>
    Private Function Fill_TreeView1(ByVal Optional sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", ByVal Optional sSeperator As String = "|") As Boolean
        Dim IsItFine As Boolean = False
        Dim lstFolders As New ArrayList

        Try

            Dim sLine As String = ""

            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            Dim objReader As New StreamReader(sPath)

            If IO.File.Exists(sPath) Then

                Dim item As ListViewItem
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop.
                    sLine = objReader.ReadLine()

                    If Not sLine Is Nothing Then

                        ' Splits on the pipe character, so "a|b|c|d" gives four subitems.
                        Dim s() As String = sLine.Split(sSeperator)

                        item = New ListViewItem(s)
                        ListView1.Items.Add(item)
                    End If

                Loop Until sLine Is Nothing


                objReader.Close()

            End If
            IsItFine = True
        Catch ex As Exception
            ' if you use this send the error to message box
        End Try
        Return IsItFine
    End Function

    ''' <summary>
    ''' Runs during load, when SelectedIndex is set to 0. It restarts the 180 countdown and shows a
    ''' random row. Field 0 and field 1 are the question, field 2 is the expected answer and field 3
    ''' is the explanation.
    ''' </summary>
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If (ChoixLecon.SelectedIndex = 0) Then
            If ListView1.Items.Count = 0 Then Return
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd() is in [0, 1), so the index is 0 to Count-1. For example, 20 rows with Rnd 0.97
            ' gives 19. With no rows, nothing is drawn.
            i = Int(i * (Rnd() + 0))

            item1 = ListView1.Items(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text

        End If
    End Sub
    ''' <summary>
    ''' Clears the previous attempt, then draws the same way as the lesson handler. Nothing records
    ''' which rows were already shown, so a row can come up again.
    ''' </summary>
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

        If (ChoixLecon.SelectedIndex = 0) Then
            If ListView1.Items.Count = 0 Then Return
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

        ' An exact string comparison: any difference in spacing or spelling counts as wrong. Both
        ' branches stop the timer, and the answer and explanation are shown either way.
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

        ' The text is converted to a number, decremented and written back, so "180" becomes "179"
        ' on the first tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed

            ' Reads field 2 from the drawn row, the same value that was copied into Tampon.
            SolutionOk.Text = item1.SubItems(2).Text


        End If


    End Sub
End Class
