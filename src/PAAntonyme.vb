' A timed antonym quiz form. It reads a pipe-separated word file into a hidden ListView and picks
' a random row. The row's first column is shown as the prompt, and its second column is kept in
' the hidden Tampon control as the expected answer. BtnSuivant draws another row and restarts the
' 180 countdown, BtnReponse reveals the answer and judges the user's Solution text, and Timer1
' counts Chrono down. The fields i and item1 carry the current row between handlers.
Imports System.IO

Public Class PAAntonyme

    ''' <summary>
    ''' Used only when Fill_TreeView1 receives an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\Antonyme.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String


    Private Sub PAAntonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Text = ""
        Solution.Text = ""
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True

        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False

        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False


        Reponse.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        ' Rows must be loaded before a random row can be picked below.
        Call Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\Antonyme.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value from 0 up to but not including 1, so the index runs from 0 to
            ' y-1; with 5 rows, Rnd 0.93 gives Int(4.65) = 4. The same row can be drawn again.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items(i)
            ' Each line needs a second column after the separator to supply the answer.
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub

    ''' <summary>
    ''' Makes one ListView row per file line, with columns in file order. Any exception, such as the
    ''' StreamReader constructor failing on a missing file, is swallowed and the function returns
    ''' False. The caller ignores the result and checks the item count instead.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = _
        "C:\STSHENGLISH\Questionnaire\Primaire\Antonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ImportFileStream As System.IO.StreamReader
        Dim sLine As String = ""
        Dim aListArray As String()
        Dim aSubItems As New ArrayList
        Dim itm As ListViewItem
        Dim fReturnValue As Boolean = False


        Try

            If Len(sPath) = 0 Then _
            sPath = textfile1

            ' The argument is overwritten, so splitting always uses "|".
            sSeperator = "|"

            ImportFileStream = New System.IO.StreamReader(sPath)

            'Proceed if the file exists
            If System.IO.File.Exists(sPath) Then

                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                'Exec for each record identified
                Do

                    ' ReadLine returns Nothing at end of file, which also ends the loop; a blank
                    ' line still adds a row with one empty column.
                    sLine = ImportFileStream.ReadLine

                    If Not sLine Is Nothing Then

                        'Split each line
                        aListArray = sLine.Split(CChar(sSeperator))

                        'Add item to ListView
                        itm = New ListViewItem(aListArray)
                        ListView1.Items.Add(itm)

                    End If

                Loop Until sLine Is Nothing

                'Close the StreamReader object
                ImportFileStream.Close()

            End If

            fReturnValue = True

        Catch ex As Exception

        End Try

        Return fReturnValue

    End Function

    ''' <summary>
    ''' Repeats the reset and random draw from Load without rereading the file.
    ''' </summary>
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        Solution.Text = ""
        Reponse.Text = ""

        Reponse.Visible = True
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True

        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False

        Timer1.Start()
        Chrono.Text = "180"
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text
        End If


    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        item1 = ListView1.Items(i)

        ' The expected answer is shown before judging.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' Plain string equality, so "Grand" against "grand" counts as wrong.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False


        End If


        ' Any mismatch, including empty input, is judged a miss.
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False


            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            TempsFini.Visible = False


        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the seconds as text; VB converts it to a number and back, so "180" becomes
        ' "179".
        Chrono.Text -= 1


        ' Stopping at zero keeps the count from going negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False

        End If

    End Sub

End Class
