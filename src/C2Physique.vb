''' <summary>
''' Runs a timed question-and-answer drill from two pipe-delimited text files. On load, each file is
''' read into its own ListView, with one row per line and one column per field. A click on
''' BtnOperation1 picks a random row index i, starts a 180-tick countdown and shows the first two
''' fields of that question row. Later buttons show the third question field, then the fields of the
''' answer row at the same index. Question and answer rows are paired only by sharing i, so both
''' files must list their items in the same order. The shared field k gates every display step and
''' is set only in BtnOperation1_Click.
''' </summary>
Public Class C2Physique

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
    ''' <summary>
    ''' Row index shared by the question and answer lists; it stays 0 until BtnOperation1 draws one,
    ''' so Load picks the first rows.
    ''' </summary>
    Dim i As Integer
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2PhysiqueQuestion.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2PhysiqueReponse.txt"
    ''' <summary>
    ''' chemin is not assigned before this initializer, or textfile1's above, runs. The array is
    ''' left empty during construction if the file is missing.
    ''' </summary>
    Dim C2TrigoQuestion() As String = If(System.IO.File.Exists(textfile1), System.IO.File.ReadAllLines(textfile1), New String() {})
    Dim BaryQuestion As ListViewItem
    Dim BaryReponse As ListViewItem

    Private Sub C2Physique_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2PhysiqueQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2PhysiqueReponse.txt", "|")
        ' Because i is still 0 here, these select the first row of each list; the Count checks
        ' keep an empty list from raising.
        If ListView1.Items.Count > 0 Then BaryQuestion = ListView1.Items(i)
        If ListView2.Items.Count > 0 Then BaryReponse = ListView2.Items(i)
    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim FileRows As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim aLine As String = ""
        Dim aColumns() As String
        Dim lvItem As ListViewItem
        Dim mStreamReader As System.IO.StreamReader

        ' The reader is opened before the existence check, so a missing file throws and the
        ' exception is swallowed by the Catch, leaving bRet False and ListView1 unchanged.
        Try
            ' An empty path falls back to textfile1, and whatever separator the caller passes is
            ' replaced by the pipe.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"

            ' create stream reader object
            mStreamReader = New System.IO.StreamReader(sPath)
            ' if file exists proceed with adding the items to listview
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Each line becomes one ListViewItem whose first field is the item text and whose
                ' later fields are sub-items; "A|B|C" gives SubItems 0 to 2 holding A, B and C.
                Do
                    ' read one line from file
                    aLine = mStreamReader.ReadLine()
                    If Not aLine Is Nothing Then

                        ' split line
                        aColumns = aLine.Split(sSeperator)
                        ' add items to listview
                        lvItem = New ListViewItem(aColumns)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop Until aLine Is Nothing
                mStreamReader.Close()
            End If
            ' True means the file was read to its end without an exception.
            bRet = True
        Catch ex As Exception
        Finally
        End Try

        Return bRet
    End Function


    ''' <summary>
    ''' Follows the same steps as Fill_TreeView but fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim FileRows As ArrayList = New ArrayList
        Dim bRet As Boolean = False
        Dim aLine As String = ""
        Dim aColumns() As String
        Dim lvItem As ListViewItem
        Dim mStreamReader As System.IO.StreamReader

        Try
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            mStreamReader = New System.IO.StreamReader(sPath)
            ' if file exists proceed with adding the items to listview
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    ' read one line from file
                    aLine = mStreamReader.ReadLine()
                    If Not aLine Is Nothing Then

                        ' split line
                        aColumns = aLine.Split(sSeperator)
                        ' add items to listview
                        lvItem = New ListViewItem(aColumns)
                        ListView2.Items.Add(lvItem)
                    End If
                Loop Until aLine Is Nothing
                mStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        Finally
        End Try

        Return bRet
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

        ' Rnd returns a value in [0,1), so i lands in 0 to Count-1; with 10 rows and Rnd 0.57,
        ' 10*0.57=5.7 truncates to 5. With an empty ListView1, i is 0 and the lookup below needs
        ' at least one row.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))

        ' 1 * Rnd() is always below 1, so Int yields 0 on every draw and the k = 0 branches run
        ' each time.
        k = Int(1 * (Rnd() + 0))

        If k = 0 Then
            BaryQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & BaryQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & BaryQuestion.SubItems(1).Text & "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the third field of the same question row, relying on i and k from the last
    ''' BtnOperation1 click.
    ''' </summary>
    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            BaryQuestion = ListView1.Items(i)
            RemplacerImage(Question1, "" & BaryQuestion.SubItems(2).Text & "")
        End If
    End Sub

    ''' <summary>
    ''' Stops the countdown and reads ListView2 at index i, which requires the answer file to hold
    ''' at least i+1 rows.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True

        If k = 0 Then
            BaryReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & BaryReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & BaryReponse.SubItems(1).Text & "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the third answer field, reachable only after BtnReponse1 enables this button.
    ''' </summary>
    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            BaryReponse = ListView2.Items(i)
            RemplacerImage(Reponse1, "" & BaryReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Chrono
            ' Chrono's text is converted to a number, decremented and written back, so from "180"
            ' it shows 179, 178 and so on, and the timer stops once the value reaches 0.
            .Text = .Text - 1
            If Val(.Text) <= 0 Then Timer1.Stop()
        End With
    End Sub

End Class
