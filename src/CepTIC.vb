' Runs a timed quiz form that reads pipe-separated lines from a text file into a hidden ListView,
' one row per line. Choosing the second entry in Lecons, or pressing the next button, starts a
' 180-second countdown and shows the first field of a randomly drawn row as the question. The
' drawn row index is kept in the shared field i, so the answer button shows the second field of
' that same row. Each timer tick counts the Chrono text down until it reaches zero.
Imports System.Collections
Imports System.IO
Public Class CepTIC
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\CEP\CepTic.txt"
    ''' <summary>
    ''' i holds the index of the current question row, and y holds the row count used to draw it.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1 As String

    Private Sub CepCultureGenerale_Load(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Reponse.Visible = False
        Me.Enonce.Visible = False
        Me.Chrono.Visible = False
        Me.BtnSuivant.Visible = False
        Me.BtnReponse.Visible = False
        Me.ListView1.Visible = False

        N0 = "Choix"
        N1 = "Technologie de l'Information et de la Communication"

        Lecons.Items.AddRange(New Object() _
          {N0, N1})

        ' Index 0 is the placeholder entry, and the change handler acts only on index 1, so the
        ' quiz controls stay hidden until the topic is picked.
        Lecons.SelectedIndex = 0

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView1("C:\SYVEBEX\Questionnaire\CEP\CepTic.txt", "|")

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepTic.txt",
                               Optional ByVal sSeperator As String = "|") As Boolean

        Dim myList As New ArrayList
        Dim bAns As Boolean = False
        Dim bString As String
        Dim splstring() As String
        Dim item0 As ListViewItem

        Dim reader As StreamReader

        Try
            bString = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so lines are always split on pipes
            ' whatever value is passed in.
            sSeperator = "|"
            reader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                With ListView1
                    .View = View.Details
                    ListView1.GridLines = True
                    ListView1.FullRowSelect = True

                End With
                Do
                    bString = reader.ReadLine
                    If Not bString Is Nothing Then
                        ' The first field becomes the item's Text, which is the question, and the
                        ' second becomes SubItems(1), which is the answer; for example "Q|A" gives
                        ' Text "Q" and SubItems(1) "A".
                        splstring = bString.Split(sSeperator)
                        item0 = New ListViewItem(splstring)
                        ListView1.Items.Add(item0)
                    End If
                Loop Until bString Is Nothing
                reader.Close()
            End If
            ' bAns is set only when no exception was thrown, so any failure returns False.
            bAns = True
        Catch ex As System.Exception

        End Try
        Return bAns
    End Function
    Private Sub Lecons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lecons.SelectedIndexChanged

        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True

            Call Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                ' Rnd returns a value in [0,1), so the index stays within 0..y-1; with y = 4 and
                ' Rnd = 0.8, Int(3.2) gives 3.
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If

        End If

    End Sub


    ''' <summary>
    ''' Repeats the selection logic, so each press restarts the countdown at 180 and draws a new
    ''' row, which may be the same one again.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True

            Call Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If

        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If Lecons.SelectedIndex = 1 Then
            Reponse.Visible = True

            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else

                ' Relies on i from the last draw, and SubItems(1) exists only when that line
                ' contained a pipe.
                item1 = ListView1.Items(i)
                Reponse.Text = item1.SubItems(1).Text

            End If

        End If

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back, so "1" becomes "0" and
        ' the check below then stops the timer.
        Chrono.Text = Chrono.Text - 1

        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub
End Class
