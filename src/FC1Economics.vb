' Builds a timed quiz from a pipe-separated text file whose lines each become a ListView1 row.
' Load fills the list through Fill_TreeView1, starts a 180-step countdown and shows a random row's
' first field as the question. BtnSuivant repeats that random pick and restarts the countdown.
' BtnReponse reads the second field of the row at the shared index i, so it always answers the
' last question drawn.
Imports System.IO
Public Class FC1Economics
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\C1Economics.txt"
    ''' <summary>
    ''' i holds the row index chosen by the last random draw; y holds the row count used to make
    ''' that draw.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem

    Private Sub FC1Economics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName

        Call Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\C1Economics.txt", "|")

        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Randomize()
        ' When the file yields no rows, the handler leaves before drawing, so i is never set.
        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        y = ListView1.Items.Count
        ' Int(y * Rnd()) falls in 0 to y-1; with y = 4 and Rnd = 0.99, 3.96 truncates to row 3.
        i = Int(y * Rnd() + 0)
        Enonce.Text = ListView1.Items(i).Text

    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1Economics.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrText As New ArrayList
        Dim lvi As ListViewItem
        Dim objReader As System.IO.StreamReader
        Dim sline As String
        Dim larrText() As String

        Fill_TreeView1 = False

        Try
            sline = ""

            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            'Use StreamReader Read text from the file line by line
            objReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sline = objReader.ReadLine()
                    If Not sline Is Nothing Then
                        ' A line "Q|A" splits into item text "Q" and subitem "A".
                        larrText = sline.Split(sSeperator)
                        lvi = New ListViewItem(larrText)
                        ListView1.Items.Add(lvi)
                    End If
                Loop While Not sline Is Nothing

                objReader.Close()
            End If

            Fill_TreeView1 = True
        Catch ex As Exception

        End Try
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

        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        y = ListView1.Items.Count
        i = Int(y * Rnd() + 0)
        Enonce.Text = ListView1.Items(i).Text

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then MsgBox("Rubrique pas encore disponible") : Exit Sub
        item1 = ListView1.Items(i)
        ' SubItems(1) is the text after the first "|".
        Reponse.Text = item1.SubItems(1).Text
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number and back on each tick, so "180" becomes "179".
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class
