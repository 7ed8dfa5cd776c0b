' Runs a timed question-and-answer form. On load it reads a question file into ListView1 and an
' answer file into ListView2, turning each line, split on the pipe character, into one row.
' Starting an operation picks a random row index i, which every handler shares, so question line i
' is always paired with answer line i. Columns of the chosen rows are passed to RemplacerImage for
' the question and answer controls, and Timer1 counts the Chrono label down from 180 until the
' answer is shown or the count reaches zero.
Imports System.IO

Public Class C2Recurrence
 

    Dim a As Double
    Dim b As Double
    Dim c As Double
    Dim d As Double
    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double
    Dim a2 As Double
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double
    Dim a3 As Double
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double
    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double
    Dim k As Double
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    Dim m As Double
    Dim n As Double
    Dim p As Double
    Dim m1 As Double
    Dim n1 As Double
    Dim p1 As Double
    Dim arrangement As Double
    Dim i As Integer
    Dim chemin As String
    ''' <summary>
    ''' These paths are built from chemin when the instance is constructed. They are used only as
    ''' fallbacks when a fill method receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2RecurrenceQuestion.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2RecurrenceReponse.txt"
    ''' <summary>
    ''' File.ReadAllLines runs in the field initializer, so the question file is read once at
    ''' construction, before Load runs.
    ''' </summary>
    Dim C2TrigoQuestion() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2RecurrenceQuestion.txt")
    Dim RecurrenceQuestion As ListViewItem
    Dim RecurrenceReponse As ListViewItem
 
    Private Sub C2Recurrence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2RecurrenceQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Call Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2RecurrenceReponse.txt", "|")
        ' i is still 0 here, so both references start at the first row of each list.
        RecurrenceQuestion = ListView1.Items(i)
        RecurrenceReponse = ListView2.Items(i)
      
    End Sub
    ''' <summary>
    ''' Adds one ListView1 item per file line, using the line's fields as item text and subitems;
    ''' for example "a|b|c" gives an item a with subitems b and c. Returns True once reading
    ''' finishes, or False if any exception is caught.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String
        Dim arrItems As New ArrayList
        Dim sDelim As String
        Dim bRtnVal As Boolean = False

        Try
            sDelim = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every line is split on the pipe character.
            sSeperator = "|"

            Dim t As ListViewItem
            Dim fs As New StreamReader(sPath) ' open Txt file

            If File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    sDelim = fs.ReadLine

                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop.
                    If Not sDelim Is Nothing Then
                        arrLine = sDelim.Split(CChar(sSeperator))
                        t = New ListViewItem(arrLine)
                        ListView1.Items.Add(t)

                    End If
                Loop Until sDelim Is Nothing
                fs.Close()
            End If

            bRtnVal = True

        Catch ex As Exception


        End Try

        Return bRtnVal
    End Function
    ''' <summary>
    ''' Works like Fill_TreeView, but loads the answer file into ListView2 and falls back to
    ''' textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String
        Dim arrItems As New ArrayList
        Dim sDelim As String
        Dim bRtnVal As Boolean = False

        Try
            sDelim = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim t As ListViewItem
            Dim fs As New StreamReader(sPath) ' open Txt file

            If File.Exists(sPath) Then


                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do
                    sDelim = fs.ReadLine

                    If Not sDelim Is Nothing Then
                        arrLine = sDelim.Split(CChar(sSeperator))
                        t = New ListViewItem(arrLine)
                        ListView2.Items.Add(t)

                    End If
                Loop Until sDelim Is Nothing
                fs.Close()
            End If

            bRtnVal = True
        Catch ex As Exception

        End Try
        Return bRtnVal
    End Function
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click


        Reponse1.Visible = False
        Reponse2.Visible = False
        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        ' Resets the countdown that Timer1_Tick decrements.
        Chrono.Text = "180"
        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so i falls between 0 and Count-1; with 10 rows and Rnd
        ' 0.37, 10*0.37 = 3.7 and Int gives row 3.
        i = CInt(Int(i * (Rnd() + 0)))
        ' Int(1 * Rnd) is always 0 because Rnd stays below 1, so k = 0 and the If branch in every
        ' handler runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            RecurrenceQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & RecurrenceQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & RecurrenceQuestion.SubItems(1).Text & "")
        End If
    End Sub
    ''' <summary>
    ''' Uses the third column of the same question row i for Question1, keeping the index chosen in
    ''' BtnOperation1_Click.
    ''' </summary>
    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click

        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            RecurrenceQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & RecurrenceQuestion.SubItems(2).Text & "")
        End If
    End Sub
    ''' <summary>
    ''' Stops the countdown and reveals both answer controls before filling them.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True

        If k = 0 Then
            ' Uses the same index i as the question, so answer line i pairs with question line i.
            RecurrenceReponse = ListView2.Items(i)

            RemplacerImage(Reponse1, "" & RecurrenceReponse.SubItems(0).Text & "")

            RemplacerImage(Reponse2, "" & RecurrenceReponse.SubItems(1).Text & "")
        End If
    End Sub

    ''' <summary>
    ''' Uses the third answer column of row i for Reponse1, the same way BtnQuestionSuivante_Click
    ''' does for the question.
    ''' </summary>
    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            RecurrenceReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & RecurrenceReponse.SubItems(2).Text & "")
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is parsed, decreased by one and written back, so "180" becomes "179"; the
        ' timer stops once the value is 0 or less.
        Chrono.Text = CStr(CDbl(Chrono.Text) - 1)
        If CDbl(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
