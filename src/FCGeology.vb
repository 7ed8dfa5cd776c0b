''' <summary>
''' Runs a timed quiz. On load it reads pipe-separated question and answer lines from a text file
''' into a hidden ListView, then shows a random row's first column as the question. The shared index
''' i links the question picker to the answer button, so the answer shown comes from the row drawn
''' last. Each new question resets a countdown to 180, which the timer lowers once per tick until it
''' reaches zero.
''' </summary>
Public Class FCGeology


    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Geology1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As System.Windows.Forms.ListViewItem

    Private Sub FCGeology_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False


        Me.Text = My.Application.Info.AssemblyName

        ' The explicit path replaces the function's default path, but the separator argument has
        ' no effect because the function overwrites it with "|".
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Geology1.txt", "|")


        Timer1.Start()
        Chrono.Text = 180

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
            ' Rnd returns a value in [0,1), so the index stays within 0..y-1. For example, y=5 and
            ' Rnd=0.93 give Int(4.65)=4, the last row.
            i = Int((y * Rnd()) + 0)

            Enonce.Text = ListView1.Items.Item(i).Text

        End If


    End Sub


    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim lst2 As ListViewItem
        Dim reader As System.IO.StreamReader
        Dim myArray As New ArrayList
        Dim result As Boolean = False

        Try

            Dim line As String = ""

            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If


            sSeperator = "|"

            ' If the file cannot be opened, this constructor throws. The empty Catch absorbs the
            ' error, so result stays False and the ListView stays empty.
            reader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    line = reader.ReadLine

                    If Not line Is Nothing Then

                        ' Column 0 of each line becomes the row text used as the question, and
                        ' column 1 becomes the answer read by BtnReponse_Click.
                        Dim items() As String = line.Split(sSeperator)

                        lst2 = New ListViewItem(items)
                        ListView1.Items.Add(lst2)

                    End If

                Loop Until line Is Nothing

                reader.Close()

            End If

            result = True

        Catch ex As Exception
        End Try

        Return result

    End Function

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        ' Restarting here resumes the countdown even after it has stopped at zero.
        Timer1.Start()
        Chrono.Text = 180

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
            i = Int((y * Rnd()) + 0)

            Enonce.Text = ListView1.Items.Item(i).Text

        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(1).Text

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number and back implicitly, so the label itself holds the
        ' remaining count.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class
