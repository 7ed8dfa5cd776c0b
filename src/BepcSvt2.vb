''' <summary>
''' Runs a timed quiz: on load it reads pipe-separated lines from a text file into a hidden
''' ListView, one row per line, then shows a randomly chosen row's first field as the reading text
''' and its second field as the question. The next button picks a new random row and restarts a
''' 180-tick countdown. The answer button reveals the third field of the row last picked. The shared
''' field i carries that row index between the handlers, so the answer shown matches the current
''' question.
''' </summary>
Public Class BepcSvt2

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcSvt.txt"
    ''' <summary>
    ''' Index of the row currently shown; the load and next handlers set it and the answer handler
    ''' reads it.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub BepcSvt2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Start()

        Chrono.Text = "180"
        Chrono.Visible = True

        ReadingTexte.Visible = True


        ReadingQuestion.Visible = True

        ReadingReponse.Visible = False

        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        ListView1.Visible = False


        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcSvt.txt", "|")


        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")


        Else

            y = ListView1.Items.Count

            ' Rnd returns a value in [0, 1), so the index stays within 0 to y - 1; with y = 5 and
            ' Rnd() = 0.83, 5 * 0.83 = 4.15 and Int gives 4.
            i = Int(y * Rnd() + 0)

            ReadingTexte.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            ' SubItems(0) is the row's own text, so SubItems(1) is the second field of the file
            ' line.
            ReadingQuestion.Text = item1.SubItems(1).Text


        End If


    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcSvt.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryList As New ArrayList()
        Dim bReturn As Boolean = False

        Try


            Dim sLine As String = ""

            Dim separator_char As Char

            Dim splitMe() As String

            Dim itm As ListViewItem

            Dim fileReader As System.IO.StreamReader

            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten here, so every caller gets pipe splitting.
            sSeperator = "|"

            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details

                ListView1.GridLines = True

                ListView1.FullRowSelect = True

                Do


                    sLine = fileReader.ReadLine()

                    If Not sLine Is Nothing Then

                        splitMe = sLine.Split(sSeperator)

                        ' Each split field becomes one column of the row, so a line with n pipes
                        ' yields n + 1 subitems.
                        itm = New ListViewItem(splitMe)

                        ListView1.Items.Add(itm)

                    End If


                Loop Until sLine Is Nothing

                fileReader.Close()

            End If


            ' Reached only when no exception was thrown; any exception skips it and the function
            ' returns False.
            bReturn = True
        Catch ex As Exception

        End Try


        Return bReturn

    End Function



    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click


        Timer1.Start()

        Chrono.Text = "180"
        Chrono.Visible = True


        ReadingTexte.Visible = True


        ReadingQuestion.Visible = True


        ReadingReponse.Visible = False

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")


        Else

            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            ReadingTexte.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ReadingQuestion.Text = item1.SubItems(1).Text

        End If


    End Sub


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Chrono.Visible = True

        ReadingTexte.Visible = True


        ReadingQuestion.Visible = True


        ReadingReponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")


        Else


            ' Reuses i from the last load or next click rather than drawing a new row.
            item1 = ListView1.Items(i)
            ' SubItems(2) is the third field of the line.
            ReadingReponse.Text = item1.SubItems(2).Text

        End If

    End Sub



    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds digits as text; VB converts it to a number, subtracts one and writes it
        ' back, so 180 reaches 0 after 180 ticks.
        Chrono.Text -= 1

        ' Stopping at zero leaves the label at 0 until a next click restarts the timer at 180.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub

End Class
