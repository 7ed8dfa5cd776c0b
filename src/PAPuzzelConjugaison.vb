' Runs a timed 3x3 sliding-tile conjugation puzzle on a form. On load, each line of a
' bar-separated text file becomes one row of a hidden ListView, with the first field as the item
' text and the rest as its subitems. Starting a game picks a random row, keeps its first eight
' fields in N1 to N8 as the solved order, and writes them onto Button1 to Button8 in one of eleven
' fixed shuffles, with Button9 left blank. Each tile click passes the clicked button and its grid
' neighbours to cblev1. Each timer tick counts Chrono down, declares a win when Button1 to Button8
' match the row in order, and reveals the solution when the count reaches zero.
Imports System.IO

Public Class PAPuzzelConjugaison
    Dim m, n, o, p, q, r, s, t As Point
    ''' <summary>
    ''' The eight fields of the chosen row in solved order: N1 belongs on Button1 and N8 on Button8.
    ''' They feed both the shuffle and the reveal at time-out.
    ''' </summary>
    Dim N1, N2, N3, N4, N5, N6, N7, N8 As String
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\PuzzelConjugaison.txt"
    ''' <summary>
    ''' i1 is the chosen row index and y is the row count. i selects the shuffle layout, from 0 to
    ''' 10.
    ''' </summary>
    Dim i, i1, y As Integer
    ''' <summary>
    ''' The chosen row, which the win check in Timer1_Tick reads subitem by subitem.
    ''' </summary>
    Dim item1 As ListViewItem

    Private Sub PAPuzzelConjugaison_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m.X = 6
        m.Y = 6

        n.X = 102
        n.Y = 6

        o.X = 198
        o.Y = 6

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False

        ' Tiles stay locked until BtnCommencer starts a game.
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False

        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean result is ignored. A failed read just leaves the list empty, and
        ' BtnCommencer then reports that the section is not available.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\PuzzelConjugaison.txt", "|")
        ListView1.Visible = False
    End Sub

    ''' <summary>
    ''' Loads every line of the file as one ListViewItem. The array from Split supplies the item
    ''' text (field 0) and the subitems (fields 1 onward). Returns True only if the whole read
    ''' finishes without an exception.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primary\PuzzelConjugaison.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarrField As ArrayList = New ArrayList()
        Dim Result As Boolean = False
        Try
            Dim myarrTemp() As String
            Dim myItem As ListViewItem
            Dim objReader As StreamReader
            Dim sLine As String
            sLine = ""
            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Overrides whatever separator the caller passed, so the bar is always used.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' the Catch makes the function return False.
            objReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop.
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' A line such as "a|b|c" yields the text "a" and the subitems "b" and "c".
                        ' The game needs at least eight fields per line.
                        myarrTemp = sLine.Split(sSeperator)
                        myItem = New ListViewItem(myarrTemp)
                        ListView1.Items.Add(myItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Result = True
        Catch ex As Exception
        End Try
        Return Result
    End Function


    ''' <summary>
    ''' Each tile handler passes itself and its orthogonal neighbours in the grid 1 2 3 / 4 5 6 / 7
    ''' 8 9. Button1 has two neighbours, edge tiles have three, and Button5 has four.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cblev1(Button1, Button2)
        cblev1(Button1, Button4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cblev1(Button2, Button1)
        cblev1(Button2, Button3)
        cblev1(Button2, Button5)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cblev1(Button3, Button2)
        cblev1(Button3, Button6)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cblev1(Button4, Button1)
        cblev1(Button4, Button5)
        cblev1(Button4, Button7)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cblev1(Button5, Button2)
        cblev1(Button5, Button4)
        cblev1(Button5, Button6)
        cblev1(Button5, Button8)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        cblev1(Button6, Button3)
        cblev1(Button6, Button5)
        cblev1(Button6, Button9)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        cblev1(Button7, Button4)
        cblev1(Button7, Button8)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        cblev1(Button8, Button5)
        cblev1(Button8, Button7)
        cblev1(Button8, Button9)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        cblev1(Button9, Button6)
        cblev1(Button9, Button8)
    End Sub

    ''' <summary>
    ''' Chrono holds the remaining tick count as text, and the arithmetic converts it implicitly. It
    ''' starts at 300, so a game lasts 300 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False

            ' On time-out, the tiles are rewritten to the solved order with Button9 blank to show
            ' the answer.
            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N3
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N6
            Button7.Text = N7
            Button8.Text = N8
            Button9.Text = ""
        End If
        ' The Chrono.Text > 0 test must stay. The time-out block above has just written the solved
        ' order, which would otherwise count as a win. The win needs all eight buttons to equal
        ' the row's fields in position, so Button1 holds the item text and Button8 holds
        ' SubItems(7).
        If Chrono.Text > 0 And BtnCommencer.Text = "Rejouer" And Button1.Text = ListView1.Items(i1).Text.ToString And Button2.Text = item1.SubItems(1).Text.ToString And Button3.Text = item1.SubItems(2).Text.ToString And Button4.Text = item1.SubItems(3).Text.ToString And Button5.Text = item1.SubItems(4).Text.ToString And Button6.Text = item1.SubItems(5).Text.ToString And Button7.Text = item1.SubItems(6).Text.ToString And Button8.Text = item1.SubItems(7).Text.ToString Then
            Timer1.Stop()
            ImageRater.Visible = False
            TempsFini.Visible = False
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the countdown, unlocks the tiles and labels the button "Rejouer", which the win check
    ''' in Timer1_Tick requires.
    ''' </summary>
    Private Sub BtnCommencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCommencer.Click
        Timer1.Start()
        Chrono.Text = 300
        Chrono.Visible = True
        ImageRater.Visible = False
        TempsFini.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        BtnCommencer.Text = "Rejouer"
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True

        ' Seeds Rnd from the system timer so each game draws a different row and layout.
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Int truncates, so i1 falls in 0 to y-1. For example, with y = 4 and Rnd = 0.6 the
            ' result is Int(2.4) = 2, the third row.
            i1 = Int(y * Rnd() + 0)
            ' Picks one of the eleven layouts 0 to 10. With Rnd = 0.95 the result is Int(10.45) =
            ' 10.
            i = Int(11 * Rnd() + 0)
            item1 = ListView1.Items(i1)
            N1 = ListView1.Items(i1).Text
            ' SubItems(1) to SubItems(7) must exist. A row with fewer than eight fields throws
            ' here.
            N2 = item1.SubItems(1).Text
            N3 = item1.SubItems(2).Text
            N4 = item1.SubItems(3).Text
            N5 = item1.SubItems(4).Text
            N6 = item1.SubItems(5).Text
            N7 = item1.SubItems(6).Text
            N8 = item1.SubItems(7).Text

            ' Each layout sets all nine buttons, so exactly one block applies and no tile keeps
            ' text from a previous game. Button9 is always the blank slot.
            If i = 0 Then
                Button1.Text = N8
                Button2.Text = N7
                Button3.Text = N6
                Button4.Text = N5
                Button5.Text = N4
                Button6.Text = N3
                Button7.Text = N2
                Button8.Text = N1
                Button9.Text = ""
            End If
            If i = 1 Then
                Button1.Text = N7
                Button2.Text = N6
                Button3.Text = N5
                Button4.Text = N4
                Button5.Text = N3
                Button6.Text = N2
                Button7.Text = N1
                Button8.Text = N8
                Button9.Text = ""
            End If
            If i = 2 Then
                Button1.Text = N6
                Button2.Text = N5
                Button3.Text = N4
                Button4.Text = N3
                Button5.Text = N2
                Button6.Text = N1
                Button7.Text = N8
                Button8.Text = N7
                Button9.Text = ""
            End If
            If i = 3 Then
                Button1.Text = N5
                Button2.Text = N4
                Button3.Text = N3
                Button4.Text = N2
                Button5.Text = N1
                Button6.Text = N6
                Button7.Text = N7
                Button8.Text = N8
                Button9.Text = ""
            End If
            If i = 4 Then
                Button1.Text = N4
                Button2.Text = N3
                Button3.Text = N2
                Button4.Text = N1
                Button5.Text = N8
                Button6.Text = N7
                Button7.Text = N6
                Button8.Text = N5
                Button9.Text = ""
            End If
            If i = 5 Then
                Button1.Text = N3
                Button2.Text = N2
                Button3.Text = N1
                Button4.Text = N8
                Button5.Text = N7
                Button6.Text = N6
                Button7.Text = N5
                Button8.Text = N4
                Button9.Text = ""
            End If
            If i = 6 Then
                Button1.Text = N2
                Button2.Text = N1
                Button3.Text = N8
                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4
                Button7.Text = N3
                Button8.Text = N7
                Button9.Text = ""
            End If
            If i = 7 Then
                Button1.Text = N1
                Button2.Text = N7
                Button3.Text = N8
                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4
                Button7.Text = N3
                Button8.Text = N2
                Button9.Text = ""
            End If
            If i = 8 Then
                Button1.Text = N1
                Button2.Text = N2
                Button3.Text = N3
                Button4.Text = N4
                Button5.Text = N5
                Button6.Text = N8
                Button7.Text = N7
                Button8.Text = N6
                Button9.Text = ""
            End If
            If i = 9 Then
                Button1.Text = N1
                Button2.Text = N2
                Button3.Text = N3
                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4
                Button7.Text = N7
                Button8.Text = N8
                Button9.Text = ""
            End If
            ' Layout 10 only reverses the top row (N3 N2 N1) and leaves Button4 to Button8 already
            ' solved.
            If i = 10 Then
                Button1.Text = N3
                Button2.Text = N2
                Button3.Text = N1
                Button4.Text = N4
                Button5.Text = N5
                Button6.Text = N6
                Button7.Text = N7
                Button8.Text = N8
                Button9.Text = ""
            End If
        End If
    End Sub
End Class
