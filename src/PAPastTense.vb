''' <summary>
''' Runs a timed past-tense quiz. On load it reads question rows from a pipe-separated text file
''' into a hidden ListView, then shows the instruction and statement of one row picked at random.
''' The Next button picks another random row and restarts a 180 countdown. The Answer button reveals
''' the third field of the row last picked, and the timer counts the label down to zero. The row
''' index i is shared state, so the answer matches the most recent pick.
''' </summary>
Public Class PAPastTense
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\PastTense.txt"

    Private Sub PAPastTense_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'on cache tout
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName 'donner le nom d'application dans form name

        'Remplir le ListView 
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\PastTense.txt", "|")
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Randomize()
        If ListView1.Items.Count = 0 Then 'si listview est vide, il affiche ce message.
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so i runs from 0 to y-1; with y = 5 and Rnd = 0.99,
            ' 4.95 truncates to row 4.
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items(i).Text
            item1 = ListView1.Items.Item(i)
            ' Column 0 holds the instruction, column 1 the statement and column 2 the answer, so
            ' each file line needs at least three fields.
            Enonce.Text = item1.SubItems(1).Text
        End If


    End Sub

    'Remplir le Listview 
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Primaire\PastTense.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim s As String
        Dim txt() As String
        Dim lstArray As New ArrayList
        Fill_TreeView1 = False  ' initialize return value


        Try
            s = ""

            ' An empty path falls back to the path held in textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' A missing file makes this constructor throw before the Exists check; the empty Catch
            ' then leaves the result False and the list empty, so callers show the "not available"
            ' message.
            Dim sr As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    s = sr.ReadLine()
                    If Not s Is Nothing Then
                        ' CChar keeps only the first character of the separator.
                        txt = s.Split(CChar(sSeperator))
                        Dim it As New ListViewItem(txt)
                        ListView1.Items.Add(it)
                    End If

                Loop While Not s Is Nothing
                sr.Close()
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
        If ListView1.Items.Count = 0 Then 'si listview est vide, il affiche ce message.
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items(i).Text
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then 'si listview est vide, il affiche ce message.
            MsgBox("Rubrique pas encore disponible")
        Else
            ' Reuses i from the last pick, so the answer belongs to the statement on screen.
            item1 = ListView1.Items.Item(i)
            Reponse.Text = item1.SubItems(2).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Text converts to a number and back implicitly; the count goes from 180 down to 0, where
        ' Stop freezes it until Next resets and restarts it.
        Chrono.Text -= 1 'décremente de 1 après chaque seconde 
        If Chrono.Text = 0 Then
            'lorsque le chronomètre atteint 0 il s'arrête
            Timer1.Stop()
        End If
    End Sub
End Class
