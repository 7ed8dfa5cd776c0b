' Runs a timed question-and-answer drill from two pipe-delimited text files. At load, each line of
' the question file becomes a row of ListView1 and each line of the answer file a row of
' ListView2, so the two files are paired by line position. Starting an operation picks one random
' row index i, which every button handler shares, and passes that row's fields to RemplacerImage.
' Later buttons reuse the same i to show the question's third field and then the matching answer
' row, while Timer1 counts Chrono down.
Imports System.IO
Public Class C2Integral
    Dim a, b, c, d As Double
    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double
    Dim a3, b3, c3, d3 As Double
    Dim x, y, z As Double
    Dim dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p As Double
    Dim m1, n1, p1 As Double
    Dim arrangement As Double
    Dim i As Integer
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing here, so each path starts at "\SYVEBEX\...", the root of the current
    ''' drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2IntegralQuestion.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2IntegralReponse.txt"
    ''' <summary>
    ''' ReadAllLines runs when the form is constructed, so the question file must already exist at
    ''' this path before the form can be created.
    ''' </summary>
    Dim C2TrigoQuestion() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2IntegralQuestion.txt")
    Dim IntegralQuestion As ListViewItem
    Dim IntegralReponse As ListViewItem

    Private Sub C2Integral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2IntegralQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2IntegralReponse.txt", "|")
        ' i is still 0 here, so both references start on the first row, and each file needs at
        ' least one line for these lookups.
        IntegralQuestion = ListView1.Items(i)
        IntegralReponse = ListView2.Items(i)
    End Sub

    ''' <summary>
    ''' Returns True once the file has been read into ListView1, and False if any step throws,
    ''' because the Catch swallows the exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim results() As String
        Dim ar As New ArrayList
        'Create an instance of StreamReader to read from a file. 
        Dim items As ListViewItem
        Dim objReader As StreamReader
        Dim Rtn As Boolean = False
        Dim sData As String

        Try
            sData = ""
            ' An empty path falls back to textfile1, and the separator argument is then replaced
            ' with "|" whatever the caller passed.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"

            ' The reader opens before the Exists check, so a missing file throws here and the
            ' function returns False with ListView1 unchanged.
            objReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sData = objReader.ReadLine()
                    If sData Is Nothing = False Then
                        ' Each field becomes one column: a line like "q1.png|q2.png|q3.png" gives
                        ' SubItems(0) to SubItems(2), which the click handlers read by position.
                        results = sData.Split(sSeperator)
                        items = New ListViewItem(results)
                        ListView1.Items.Add(items)
                    End If
                Loop Until sData Is Nothing
                objReader.Close()
            End If
            Rtn = True
        Catch ex As Exception
        End Try
        Return (Rtn)
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but into ListView2, with textfile2 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim results() As String
        Dim ar As New ArrayList
        'Create an instance of StreamReader to read from a file. 
        Dim items As ListViewItem
        Dim objReader As StreamReader
        Dim Rtn As Boolean = False
        Dim sData As String

        Try
            sData = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            objReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sData = objReader.ReadLine()
                    If sData Is Nothing = False Then
                        results = sData.Split(sSeperator)
                        items = New ListViewItem(results)
                        ListView2.Items.Add(items)
                    End If
                Loop Until sData Is Nothing
                objReader.Close()
            End If
            Rtn = True
        Catch ex As Exception
        End Try
        Return (Rtn)
    End Function
    
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        '                                         OPERATION1

        Reponse1.Visible = False
        Reponse2.Visible = False

        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        ' Writing 180 restarts the countdown each time an operation begins.
        Chrono.Text = 180

        Randomize()
        ' Rnd returns values in [0, 1), so i falls between 0 and Count minus 1; with 5 rows and
        ' Rnd 0.73, Int(3.65) gives row 3.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd()) is always 0, so every k = 0 branch in this class runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            IntegralQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & IntegralQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & IntegralQuestion.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click

        Reponse1.Visible = False
        Reponse2.Visible = False
        ' Uses the i from the last BtnOperation1 click, or row 0 if there has been none.
        If k = 0 Then
            IntegralQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & IntegralQuestion.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        ' ListView2 is indexed with the question's i, so the answer shown comes from the same line
        ' position in the answer file.
        If k = 0 Then
            IntegralReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & IntegralReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & IntegralReponse.SubItems(1).Text & "")
        End If
    End Sub
    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            IntegralReponse = ListView2.Items(i)
            ' Shows the answer row's third field in Reponse1 as the continuation of the answer.
            RemplacerImage(Reponse1, "" & IntegralReponse.SubItems(2).Text & "")
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back as text, so starting
        ' from 180 it takes 180 ticks to reach 0 and stop.
        Chrono.Text -= 1
        If Val(Chrono.Text) <= 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class
