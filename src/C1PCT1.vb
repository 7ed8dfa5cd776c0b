' Runs a timed quiz on a form. On load, two pipe-separated text files fill ListView1 with
' questions and ListView2 with answers, one line per row and one field per column. BtnOperation1
' picks a random row index i, shows that row's question, and starts a 180-tick countdown. The
' other buttons reveal the remaining question column and then the answer columns of the same row
' i. The answer file's lines must therefore line up with the question file's lines.
Imports System.IO
Public Class C1PCT1


    Private a As Double
    Private b As Double
    Private c As Double
    Private d As Double
    Private a1 As Double
    Private b1 As Double
    Private c1 As Double
    Private d1 As Double
    Private a2 As Double
    Private b2 As Double
    Private c2 As Double
    Private d2 As Double
    Private a3 As Double
    Private b3 As Double
    Private c3 As Double
    Private d3 As Double
    Private x As Double
    Private y As Double
    Private z As Double
    Private dx As Double
    Private dy As Double
    Private dz As Double
    ''' <summary>
    ''' Set only in BtnOperation1_Click to Int(1 * Rnd()), which is always 0 because Rnd returns a
    ''' value below 1, so every "If k = 0" branch in this form runs.
    ''' </summary>
    Private k As Double
    Private k1 As Double
    Private k2 As Double
    Private k3 As Double
    Private k4 As Double
    Private k5 As Double
    Private m As Double
    Private n As Double
    Private p As Double
    Private m1 As Double
    Private n1 As Double
    Private p1 As Double
    Private arrangement As Double
    ''' <summary>
    ''' Row index shared by both ListViews; it is 0 until BtnOperation1 draws a random value, and
    ''' both the question and the answer handlers read it.
    ''' </summary>
    Private i As Integer
    Dim chemin As String
    '<FILE FICHIER TREEVIEW>textfile1 for treeview
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1PCT1Question.txt"
    '<FILE FICHIER TREEVIEW>textfile2 for treeview
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1PCT1Reponse.txt"
    '<FILE fichier Contenant les questions+réponses>
    Dim C2TrigoQuestion() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1PCT1Question.txt")

    ''' <summary>
    ''' Row of ListView1 currently on screen; each handler re-reads it from index i before use.
    ''' </summary>
    Dim BaryQuestion As ListViewItem

    ''' <summary>
    ''' Row of ListView2 matching BaryQuestion; taken from the same index i.
    ''' </summary>
    Dim BaryReponse As ListViewItem



    Private Sub C1PCT1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName


        ' The question file is loaded first; if either load returns False, the form closes and
        ' returns before the indexing below runs.
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1PCT1Question.txt", "|") Then Me.Close() : Return


        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE1\C1PCT1Reponse.txt", "|") Then Me.Close() : Return

        ' i is still 0 here, so this takes the first row; an empty file leaves no item 0 and
        ' Item(0) throws.
        BaryQuestion = ListView1.Items.Item(i)               'compteur


        BaryReponse = ListView2.Items.Item(i)

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim alList As New ArrayList
        Dim s() As String  'Variable to parse each item of your Text file.
        Dim bRet As Boolean = False
        Dim item As ListViewItem
        Try
            Dim lineitem As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' use this for reading a file.
            sSeperator = "|"
            ' The reader is opened before the Exists check, so a missing file throws here; the
            ' Catch shows the message and the function returns False.
            Dim sr As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    'to read line by line from my readme file
                    lineitem = sr.ReadLine()
                    'Your item parser, based on your own parser, START:
                    If Not lineitem Is Nothing Then
                        ' The string separator converts to a single char for Split; the first
                        ' field becomes the item text and the rest become subitems, so a line
                        ' "q1|q2|q3" gives three columns.
                        s = lineitem.Split(sSeperator)
                        item = New ListViewItem(s)
                        ListView1.Items.Add(item)
                    End If
                    'Your item parser, based on your own parser, END.

                Loop While Not lineitem Is Nothing
                sr.Close()

            End If
            ' Reached only when nothing threw, so True means the list was filled.
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRet
    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                                                      Optional ByVal sSeperator As String = "|") As Boolean
        Dim alList As New ArrayList
        Dim s() As String  'Variable to parse each item of your Text file.
        Dim bRet As Boolean = False
        Dim item As ListViewItem
        Try
            Dim lineitem As String = ""
            ' An empty path falls back to the answer file field; the separator is then forced to
            ' "|" whatever was passed.
            If Len(sPath) = 0 Then sPath = textfile2
            ' use this for reading a file.
            sSeperator = "|"
            Dim sr As StreamReader = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    'to read line by line from my readme file
                    lineitem = sr.ReadLine()
                    'Your item parser, based on your own parser, START:
                    If Not lineitem Is Nothing Then
                        s = lineitem.Split(sSeperator)
                        item = New ListViewItem(s)
                        ListView2.Items.Add(item)
                    End If
                    'Your item parser, based on your own parser, END.

                Loop While Not lineitem Is Nothing
                ' The loop ends on the first Nothing from ReadLine, so every line up to the end of
                ' the file becomes one row of ListView2.
                sr.Close()

            End If
            bRet = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRet
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        Reponse1.Visible = False : Reponse2.Visible = False

        BtnQuestionSuivante.Enabled = True : BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        ' The countdown restarts at 180 on each new question; Timer1_Tick counts it down.
        Chrono.Text = "180"
        Randomize()
        i = ListView1.Items.Count
        ' Rnd is in [0,1), so with 5 rows and Rnd = 0.73 the value is Int(3.65) = 3; the result
        ' always falls between 0 and Count - 1.
        i = Int(i * (Rnd() + 0))
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            BaryQuestion = ListView1.Items.Item(i)               'lance le nbre aleatoire
            ' The first two columns of the chosen row go to the two question boxes through
            ' RemplacerImage.
            RemplacerImage(Question1, "" & BaryQuestion.SubItems.Item(0).Text & "")
            RemplacerImage(Question2, "" & BaryQuestion.SubItems.Item(1).Text & "")
        End If
    End Sub


    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False : Reponse2.Visible = False
        If k = 0 Then
            BaryQuestion = ListView1.Items.Item(i)
            ' Replaces Question1 with the third column of the same row, so each question line
            ' needs at least three fields or SubItems.Item(2) throws.
            RemplacerImage(Question1, "" & BaryQuestion.SubItems.Item(2).Text & "")

        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping the timer freezes the countdown at the moment the answer is revealed.
        Timer1.Stop()
        Reponse1.Visible = True                    'valide le resultat

        Reponse2.Visible = True
        BtnReponse1.Enabled = True            'valide le resultat
        BtnSuiteReponse.Enabled = True

        If k = 0 Then

            ' Uses the question's index i, so ListView2 needs at least as many rows as ListView1
            ' to avoid an out-of-range error.
            BaryReponse = ListView2.Items.Item(i)

            RemplacerImage(Reponse1, "" & BaryReponse.SubItems.Item(0).Text & "")
            RemplacerImage(Reponse2, "" & BaryReponse.SubItems.Item(1).Text & "")
        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then


            BaryReponse = ListView2.Items.Item(i)

            ' Shows the third answer column in Reponse1 and leaves Reponse2 unchanged, just as
            ' BtnQuestionSuivante does for the question.
            RemplacerImage(Reponse1, "" & BaryReponse.SubItems.Item(2).Text & "")

        End If
    End Sub



    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number and decremented once per 1000 ms tick, so 180 lasts
        ' three minutes. The timer stops when the answer is shown, or at zero.
        Chrono.Text -= 1
        ' Val reads the leading number of the text, so the check stops the timer as soon as the
        ' count reaches 0.
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
