''' <summary>
''' Runs a timed question-and-answer drill. On load, two pipe-delimited text files are read into
''' ListView1 (questions) and ListView2 (answers), one row per line. Clicking BtnOperation1 draws a
''' random row index i, starts a 180-step countdown in Chrono, and passes columns 0 and 1 of that
''' question row to RemplacerImage. The follow-up buttons reuse the same i, so line n of the answer
''' file must match line n of the question file, and each row needs at least three fields. The
''' answer controls stay hidden until BtnReponse1 is clicked, which also stops the countdown.
''' </summary>
Public Class C2Expo
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1, arrangement As Double
    ''' <summary>
    ''' Row index shared by the question and answer lists; every button handler reads the row at
    ''' this index, so it must stay below both lists' counts.
    ''' </summary>
    Dim i As Integer
    Dim chemin, textfile1, textfile2 As String
    Dim C2TrigoQuestion() As String
    Dim ExpoQuestion, ExpoReponse As ListViewItem

    Sub New()

        ' chemin is not set before this point, so these paths begin with "\SYVEBEX" and resolve from
        ' the root of the current drive.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2ExpoQuestion.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2ExpoReponse.txt"
        C2TrigoQuestion = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2ExpoQuestion.txt")
        InitializeComponent()
    End Sub

    Private Sub C2Expo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2ExpoQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2ExpoReponse.txt", "|")
        ' At this point i is still 0, so both fields start on the first row, which requires each
        ' file to yield at least one line.
        ExpoQuestion = ListView1.Items.Item(i)
        ExpoReponse = ListView2.Items.Item(i)
    End Sub

    '*************Déclaration des sous procédure  du bouton Exponentielle*****************
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                         Optional ByVal sSeperator As String = "|") As Boolean
        Dim listViewItem01 As ListViewItem
        Dim sReaders As IO.StreamReader
        Dim sDatas() As String
        Dim data As String
        Dim result As Boolean = False
        Dim lstdata As New ArrayList
        Try
            data = ""
            ' An empty path falls back to the question file path built in the constructor, and the
            ' separator argument is overridden so only "|" is ever used.
            If Len(sPath) = 0 Then sPath = (textfile1)
            sSeperator = "|"

            ' Opening the reader throws when the file is missing, which lands in the Catch and
            ' returns False, so the Exists test below is reached only for a file that opened.
            sReaders = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    data = sReaders.ReadLine()
                    If Not data Is Nothing Then
                        ' Each field becomes one column: a line A|B|C gives SubItems 0, 1 and 2,
                        ' which the button handlers read as the parts of one question or answer.
                        sDatas = data.Split(sSeperator)
                        listViewItem01 = New ListViewItem(sDatas)
                        ListView1.Items.Add(listViewItem01)
                    End If
                Loop Until data Is Nothing
                sReaders.Close()
            End If
            ' True means the whole file was read; an exception while reading leaves it False and
            ' the list partly filled.
            result = True

        Catch ex As Exception

        End Try
        Return result

    End Function
    '*************Déclaration des sous procédure  du bouton Exponentielle*****************
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                           Optional ByVal sSeperator As String = "|") As Boolean
        Dim listViewItem01 As ListViewItem
        Dim sReaders As IO.StreamReader
        Dim sDatas() As String
        Dim data As String
        Dim result As Boolean = False
        Dim lstdata As New ArrayList
        Try
            data = ""
            ' Same loading as Fill_TreeView, but into ListView2 and falling back to the answer
            ' file path.
            If Len(sPath) = 0 Then sPath = (textfile2)
            sSeperator = "|"

            sReaders = New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    data = sReaders.ReadLine()
                    If Not data Is Nothing Then
                        sDatas = data.Split(sSeperator)
                        listViewItem01 = New ListViewItem(sDatas)
                        ListView2.Items.Add(listViewItem01)
                    End If
                Loop Until data Is Nothing
                sReaders.Close()
            End If
            result = True

        Catch ex As Exception

        End Try
        Return result

    End Function

    ' ********************BOUTON EXPONENTIELLE*******************************
    Private Sub BtnOperation1_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation1.Click
        ' Answers from the previous round are hidden and BtnSuiteReponse disabled until
        ' BtnReponse1 reveals the new row.
        Reponse1.Visible = False
        Reponse2.Visible = False
        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False

        ' INITIALISATION DU TEMPS HYPOTHETIQUE 
        Timer1.Start()
        Chrono.Text = "180"
        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int(Count * Rnd) lands in 0 to Count - 1; with 20 rows
        ' and Rnd = 0.73, Int(14.6) gives row 14. An empty list gives 0, and the Item lookup below
        ' then throws.
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd) is always 0 because Rnd stays below 1, so every k = 0 branch in this class
        ' runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            ExpoQuestion = ListView1.Items.Item(i)
            RemplacerImage(Question1, "" & ExpoQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & ExpoQuestion.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnQuestionSuivante_Click(sender As System.Object, e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            ExpoQuestion = ListView1.Items.Item(i)
            ' Puts the third column of the same row i into Question1; the row must have at least
            ' three fields.
            RemplacerImage(Question1, "" & ExpoQuestion.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse1.Click
        ' STOPPER LE CHRONOMETRE
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        If k = 0 Then
            ' Reading ListView2 at the question's index pairs answer line n with question line n.
            ExpoReponse = ListView2.Items.Item(i)
            RemplacerImage(Reponse1, "" & ExpoReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & ExpoReponse.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            ExpoReponse = ListView2.Items.Item(i)
            ' Reponse1 is reused for the answer row's third column, as Question1 is for the
            ' question's.
            RemplacerImage(Reponse1, "" & ExpoReponse.SubItems(2).Text & "")
        End If
    End Sub

    ' CHRONOMETRE HYPOTHETIQUE 
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        'CHRONOMETRE
        Chrono.Text = Chrono.Text - 1
        ' Chrono.Text was just decremented through implicit string-to-number conversion; starting
        ' from "180", the 180th tick brings it to 0 and stops the timer.
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
