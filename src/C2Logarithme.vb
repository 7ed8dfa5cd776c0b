''' <summary>
''' Runs a timed question-and-answer drill. On load it fills two ListViews, row by row, from
''' pipe-delimited question and answer files. Clicking BtnOperation1 picks a random row index i,
''' which both lists share, shows the question row's first two fields and starts a countdown from
''' 180. The follow-up buttons show the question row's third field, then the answer row's first two
''' fields, then its third. The question and answer files must therefore list matching rows in the
''' same order, each row with at least three fields.
''' </summary>
Public Class C2Logarithme
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2LogarithmeQuestion.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2LogarithmeReponse.txt"
    Dim C2TrigoQuestion() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2LogarithmeQuestion.txt")
    Dim LogarithmeQuestion As ListViewItem
    Dim LogarithmeReponse As ListViewItem

    Private Sub C2Logarithme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2LogarithmeQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2LogarithmeReponse.txt", "|")
        ' i is still 0 here, so both references point at the first row, and each file needs at
        ' least one line or the indexer throws.
        LogarithmeQuestion = ListView1.Items(i)
        LogarithmeReponse = ListView2.Items(i)

    End Sub
    ''' <summary>
    ''' Each file line becomes one ListView1 row whose '|'-separated fields become subitems, so
    ''' "q1.png|q2.png|q3.png" gives SubItems(0) to SubItems(2). Returns True once the file is read
    ''' or found absent, and False when any exception occurs, leaving whatever rows were already
    ''' added.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim bReturn As Boolean = False
        Dim RowArray() As String
        Dim MyItem As ListViewItem
        Dim Records As New ArrayList
        Dim line As String
        Dim objReader As System.IO.StreamReader

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so '|' is always used whatever the
            ' caller passes.
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = objReader.ReadLine()
                    If Not line Is Nothing Then
                        RowArray = line.Split(CType(sSeperator, Char))
                        MyItem = New ListViewItem(RowArray)
                        ListView1.Items.Add(MyItem)
                    End If
                Loop Until line Is Nothing
                objReader.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView2 and falls back to textfile2 when the path is
    ''' empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim bReturn As Boolean = False
        Dim RowArray() As String
        Dim MyItem As ListViewItem
        Dim Records As New ArrayList
        Dim line As String
        Dim objReader As System.IO.StreamReader

        Try
            line = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = objReader.ReadLine()
                    If Not line Is Nothing Then
                        RowArray = line.Split(CType(sSeperator, Char))
                        MyItem = New ListViewItem(RowArray)
                        ListView2.Items.Add(MyItem)
                    End If
                Loop Until line Is Nothing
                objReader.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        Chrono.Text = "180"

        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so i falls between 0 and Count-1; with 12 rows and Rnd at
        ' 0.5, i becomes 6. An empty list gives 0, and the lookup below then throws.
        i = CInt(Int(i * (Rnd() + 0)))
        ' Int(1 * Rnd()) is always 0, so k is 0 and every k = 0 branch in the handlers runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            LogarithmeQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & LogarithmeQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & LogarithmeQuestion.SubItems(1).Text & "")

        End If

    End Sub
    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            ' Reuses the i chosen on the last BtnOperation1 click, so the third field comes from
            ' the same question row.
            LogarithmeQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & LogarithmeQuestion.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping the timer first freezes Chrono at the remaining count while the answer is
        ' shown.
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        If k = 0 Then
            ' Uses the same index i as the question, relying on row i of the answer file matching
            ' row i of the question file.
            LogarithmeReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & LogarithmeReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & LogarithmeReponse.SubItems(1).Text & "")

        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            LogarithmeReponse = ListView2.Items(i)
            ' The answer row's third field goes into Reponse1 in place of the first answer field,
            ' while Reponse2 keeps the second.
            RemplacerImage(Reponse1, "" & LogarithmeReponse.SubItems(2).Text & "")
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number implicitly. Timer1 stops when the count reaches
        ' zero.
        Chrono.Text -= 1
        If CDbl(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
