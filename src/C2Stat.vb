''' <summary>
''' Shows one statistics exercise at a time as question and answer images. Load reads the question
''' file and the answer file, both pipe-separated, into ListView1 and ListView2, and RemplacerImage
''' receives each row's cells for the question and answer controls. BtnOperation1 draws a random row
''' index i, starts a 180-count countdown and shows the first two question cells. The "next" buttons
''' show each row's third cell. Because i indexes both lists, line n of the question file pairs with
''' line n of the answer file.
''' </summary>
Public Class C2Stat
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
    Dim textfile1, textfile2 As String
    Dim C2TrigoQuestion() As String
    Dim StatQuestion As ListViewItem
    Dim StatReponse As ListViewItem
    Public Sub New()
        ' textfile1 and textfile2 are only used by the fill functions when they receive an empty
        ' path.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\CYCLE2" & "\C2StatQuestion.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\CYCLE2" & "\C2StatReponse.txt"
        ' ReadAllLines throws if the question file is missing, so the form cannot be constructed
        ' without it.
        Me.C2TrigoQuestion = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2" & "\C2StatQuestion.txt")
        InitializeComponent()
    End Sub

    Private Sub C2Stat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Each call adds one ListView row per file line, and the Boolean results are not checked,
        ' so a failed read leaves that list short or empty.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2" & "\C2StatQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2" & "\C2StatReponse.txt", "|")
        ' i is still 0 here, so each lookup runs only when its file gave at least one line.
        If ListView1.Items.Count > 0 Then StatQuestion = ListView1.Items(i)
        If ListView2.Items.Count > 0 Then StatReponse = ListView2.Items(i)
    End Sub

    ''' <summary>
    ''' Returns True once the whole file has been read. Any exception is swallowed and gives False,
    ''' and rows already added stay in the list.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim myImageCollection As New System.Collections.ArrayList
        Dim MyItem As ListViewItem
        Dim Success As Boolean = False
        Dim objReader As System.IO.StreamReader

        Try
            Dim mystring As String
            mystring = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            objReader = New IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    mystring = objReader.ReadLine()
                    If Not mystring Is Nothing Then
                        ' A line like "a|b|c" gives three cells. The first becomes the item text,
                        ' which SubItems(0) also returns, and the others are SubItems(1) and
                        ' SubItems(2).
                        aSplit = mystring.Split(sSeperator)
                        MyItem = New ListViewItem(aSplit)
                        ListView1.Items.Add(MyItem)
                    End If
                Loop Until mystring Is Nothing
                objReader.Close()
            End If
            Success = True
        Catch ex As Exception
        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aSplit() As String
        Dim myImageCollection As New System.Collections.ArrayList
        Dim MyItem As ListViewItem
        Dim Success As Boolean = False
        Dim objReader As System.IO.StreamReader

        Try
            Dim mystring As String
            mystring = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    mystring = objReader.ReadLine()
                    If Not mystring Is Nothing Then
                        aSplit = mystring.Split(sSeperator)
                        MyItem = New ListViewItem(aSplit)
                        ListView2.Items.Add(MyItem)
                    End If
                Loop Until mystring Is Nothing
                objReader.Close()
            End If
            Success = True
        Catch ex As Exception
        End Try
        Return Success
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
        ' Rnd is in [0,1), so i runs from 0 to Count-1. With 5 rows and Rnd 0.73, 5*0.73 = 3.65
        ' and Int gives row 3. An empty ListView1 gives i = 0, and the lookup below throws.
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd()) is always 0, so the k = 0 branch here and in the three other buttons
        ' always runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            StatQuestion = ListView1.Items(i)
            ' Question rows need at least three cells, because BtnQuestionSuivante later reads
            ' SubItems(2) of the same row.
            RemplacerImage(Question1, "" & StatQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & StatQuestion.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            ' Reuses i from the last BtnOperation1 click, or 0 from Load if there has been none.
            StatQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & StatQuestion.SubItems(2).Text & "")
        End If
    End Sub


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping here freezes Chrono at the time left when the answer was asked for.
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        If k = 0 Then
            ' The same i indexes ListView2, so the answer file needs at least as many lines as the
            ' question file.
            StatReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & StatReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & StatReponse.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            StatReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & StatReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The string is converted to a number and back on each tick. With Interval = 1000, the
        ' starting "180" is three minutes. Timer1 stops when the count reaches 0.
        Chrono.Text -= 1
        ' Using <= rather than = still stops the timer if the count is already below zero.
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
