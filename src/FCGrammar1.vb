' Loads pipe-separated exercise lines from a text file into a hidden ListView, one row per line,
' then shows a random row: its first column as the instructions and its second as the statement.
' The answer button shows the third column of the same row, because the row index `i` is shared
' between the handlers. Load and the Next button run the same steps: restart the countdown from
' 180, pick a row and show it.
Imports System.IO

Public Class FCGrammar1

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Cycle1Exercises1.txt"
    ''' <summary>
    ''' `i` is the index of the row on screen and is read again by BtnReponse_Click; `y` is the row
    ''' count used to draw it.
    ''' </summary>
    Dim i, y As Integer
    Private item1 As ListViewItem
    Private Sub FCGrammar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        ' The path is passed explicitly, so the function's default path is not used here.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Cycle1Exercises1.txt", "|")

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
            Exit Sub
        End If


        y = ListView1.Items.Count


        ' Rnd returns a value in [0, 1), so `i` falls in 0 to y-1; for example, y = 5 and Rnd =
        ' 0.93 give Int(4.65) = 4.
        i = Int(y * Rnd() + 0)

        Consignes.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        ' A line needs at least two fields for SubItems(1) to hold a statement.
        Enonce.Text = item1.SubItems(1).Text


    End Sub

    Private Function Fill_TreeView1(Optional sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\Cycle1Exercises1.txt", Optional sSeperator As String = "|") As Boolean
        Dim Tables As New ArrayList()
        Dim bFonctionTerminer As Boolean = False
        Dim s_ As String

        Try
            Dim itm As ListViewItem


            s_ = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is always forced to "|", whatever the caller passed.
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    s_ = objReader.ReadLine()
                    If Not s_ Is Nothing Then
                        ' A line "a|b|c" gives a row with text "a" and subitems "b" and "c"; the
                        ' third field is the answer.
                        Dim asData() As String = s_.Split(sSeperator)
                        itm = New ListViewItem(asData)
                        ListView1.Items.Add(itm)
                    End If

                Loop Until s_ Is Nothing
                objReader.Close()
            End If
            ' If reading throws, this is skipped and the function returns False, with any rows
            ' already added left in the list.
            bFonctionTerminer = True
        Catch ex As Exception

        End Try

        Return bFonctionTerminer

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
            Exit Sub
        End If


        y = ListView1.Items.Count


        i = Int(y * Rnd() + 0)

        Consignes.Text = ListView1.Items(i).Text
        item1 = ListView1.Items(i)
        Enonce.Text = item1.SubItems(1).Text

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        ' Reuses the index of the last draw, so the answer matches the statement on screen; a line
        ' needs a third field.
        item1 = ListView1.Items(i)

        Reponse.Text = item1.SubItems(2).Text

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Countdown; the timer stops at zero
        Chrono.Text -= 1
        ' Text is converted to a number and back implicitly, and the timer stops at zero, so the
        ' count never goes below it.
        If Chrono.Text = 0 Then
            Timer1.Stop()

        End If

    End Sub

End Class
