' Runs a timed quiz that loads question and answer pairs from a "|" separated text file into a
' hidden ListView1. At load and on each BtnSuivant click, a random row is picked and its first
' field is shown in Enonce. Chrono is reset to 180, and Timer1 counts it down. BtnReponse reveals
' the second field of the row last picked. The picked row index is kept in the field i.
Imports System.IO
Public Class FCEcololy
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt"
    ''' <summary>
    ''' Index of the current question row. BtnReponse reads it, so it must only be set by a random
    ''' pick.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub FCEcololy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt", "|")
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
            y = ListView1.Items.Count()
            ' Rnd is in [0,1), so the index falls in 0 to y-1; with y=5 and Rnd=0.97, 4.85
            ' truncates to 4.
            i = Int(y * Rnd() + 0.0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub
    ''' <summary>
    ''' Each line becomes one row: the first field is the item text and later fields are subitems.
    ''' Returns False if opening or reading throws.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Itm() As String
        Dim tmp As New ArrayList
        Dim Result As Boolean = False
        Dim sItem As ListViewItem
        Dim sTxt As String = ""
        Dim sRead As System.IO.StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overridden, so only "|" is ever used.
            sSeperator = "|"
            sRead = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sTxt = sRead.ReadLine
                    If Not sTxt Is Nothing Then
                        Itm = sTxt.Split(CChar(sSeperator))
                        sItem = New ListViewItem(Itm)
                        Me.ListView1.Items.Add(sItem)
                    End If
                Loop Until sTxt Is Nothing
                sRead.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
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
            y = ListView1.Items.Count()
            i = Int(y * Rnd() + 0.0)
            Enonce.Text = ListView1.Items(i).Text
        End If
    End Sub
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True


        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            item1 = ListView1.Items.Item(i)
            ' Each line needs at least one "|" so that SubItems(1) exists.
            Reponse.Text = item1.SubItems(1).Text

        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number and back, so starting from "180" the timer stops
        ' after 180 ticks.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub

End Class
