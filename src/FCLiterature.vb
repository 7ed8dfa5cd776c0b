' A timed quiz form that loads question rows from a pipe-separated text file into ListView1. Each
' line becomes one row: its first field is the question shown in Enonce and its second field is
' the answer shown in Reponse. Loading the form and clicking the Next button both pick a random
' row and restart a 180-second countdown in Chrono. The Answer button reads the row picked last
' through the shared index i.
Imports System.IO
Public Class FCLiterature
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Literature1.txt"

    Dim i, y As Integer
    Dim item1 As ListViewItem

    Private Sub FCLiterature_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Literature1.txt", "|")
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
            ' Rnd returns a value in [0,1), so i falls in 0..y-1. For example, y=5 and Rnd=0.73
            ' give Int(3.65)=3.
            i = Int(y * Rnd() + 0)
            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(0).Text
        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrData As ArrayList = New ArrayList()
        Dim llRet As Boolean = False
        Dim row1 As ListViewItem

        Try
            Dim objReader As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"
            ' The StreamReader is opened before the File.Exists check, so a missing file throws
            ' here. The empty Catch then returns False and leaves the list empty, which leads to
            ' the "not available" message.
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = objReader.ReadLine

                    If Not line Is Nothing Then
                        ' Each "|" starts a new column, so the second field becomes SubItems(1).
                        Dim data() As String = line.Split(sSeperator)
                        row1 = New ListViewItem(data)
                        ListView1.Items.Add(row1)
                    End If
                Loop Until line Is Nothing
                objReader.Close()
            End If
            llRet = True
        Catch ex As Exception

        End Try
        Return llRet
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
            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(0).Text
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            ' Reusing i from the last random pick makes the answer match the question on screen.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text, so "180"
        ' becomes "179".
        Chrono.Text -= 1
        ' Stopping at zero keeps the countdown from going negative until the next restart.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class
