Public Class C2Trigo
    Private a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    Private i As Integer
    Private chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2TrigoQuestion.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2TrigoReponse.txt"
    ''' <summary>
    ''' Read while the form is built, before Load. chemin is still Nothing here, so the path starts
    ''' at the root of the current drive, and a missing file leaves the array empty.
    ''' </summary>
    Dim C2TrigoQuestion() As String = If(IO.File.Exists(textfile1), IO.File.ReadAllLines(textfile1), New String() {})
    Dim trigoQuestion, TrigoReponse As ListViewItem

    Private Sub C2Trigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2TrigoQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2TrigoReponse.txt", "|")

        ' Both lists must be filled first. i is still 0 here, so an empty list is skipped.
        If ListView1.Items.Count > i Then trigoQuestion = ListView1.Items.Item(i)
        If ListView2.Items.Count > i Then TrigoReponse = ListView2.Items.Item(i)
    End Sub
    ' on remplie listview trigo question
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFields() As String
        Dim LstData As New ArrayList
        Fill_TreeView = False 'Initialiser à false
        Dim MyLst As ListViewItem
        Dim stReader As System.IO.StreamReader ' pour lire le fichier text
        Dim sData As String
        Try
            sData = ""
            If Len(sPath) = 0 Then sPath = textfile1 ' verifier si l'ordinateur recupère le path
            sSeperator = "|"

            ' A missing file throws here, the Catch skips it and the function returns False with
            ' the list left empty.
            stReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details 'choix de vue
                ListView1.GridLines = True ' ligne de mise en forme sur la listview
                ListView1.FullRowSelect = True ' seleve toutes les ligne à la fois

                Do
                    sData = stReader.ReadLine 'lecture de la ligne du text
                    If Not sData Is Nothing Then
                        ' Each line must hold at least three "|" fields. Field 2 is read by the
                        ' follow-up buttons, and SubItems(2) throws if it is absent.
                        sFields = sData.Split(sSeperator)
                        MyLst = New ListViewItem(sFields)
                        ListView1.Items.Add(MyLst)
                    End If

                Loop While Not sData Is Nothing
                stReader.Close() ' fermer le lecture
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ' on remplie listview trigo réponse
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFields() As String
        Dim LstData As New ArrayList
        Fill_TreeView2 = False 'Initialiser à false
        Dim MyLst As ListViewItem
        Dim stReader As System.IO.StreamReader ' pour lire le fichier text
        Dim sData As String
        Try
            sData = ""
            If Len(sPath) = 0 Then sPath = textfile2 ' verifier si l'ordinateur recupère le path
            sSeperator = "|"

            stReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details 'choix de vue
                ListView2.GridLines = True ' ligne de mise en forme sur la listview
                ListView2.FullRowSelect = True ' seleve toutes les ligne à la fois
                Do
                    sData = stReader.ReadLine 'lecture de la ligne du text
                    If Not sData Is Nothing Then
                        sFields = sData.Split(sSeperator)
                        MyLst = New ListViewItem(sFields)
                        ListView2.Items.Add(MyLst)
                    End If

                Loop While Not sData Is Nothing
                stReader.Close() ' fermer le lecture

            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub BtnOperation1_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation1.Click

        Reponse1.Visible = False
        Reponse2.Visible = False

        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False

        Timer1.Start()
        ' Timer1 ticks every 1000 ms, so 180 ticks make three minutes.
        Chrono.Text = "180"
        Randomize()

        i = ListView1.Items.Count

        ' Gives an index from 0 to Count - 1, e.g. 12 lines and Rnd 0.95 give Int(11.4) = 11. An
        ' empty list gives 0, and Item(0) then throws.
        i = Int(i * (Rnd() + 0)) ' question aléatoire 

        ' Rnd is always below 1, so this is always 0 and every k = 0 branch runs.
        k = (Int(1 * (Rnd() + 0))) ' operation aléatoire 

        If k = 0 Then
            trigoQuestion = ListView1.Items.Item(i)
            RemplacerImage(Question1, "" & trigoQuestion.SubItems(0).Text & "")
            RemplacerImage(Question2, "" & trigoQuestion.SubItems(1).Text & "")

        End If

    End Sub

    Private Sub BtnQuestionSuivante_Click(sender As System.Object, e As System.EventArgs) Handles BtnQuestionSuivante.Click

        Reponse1.Visible = False
        Reponse2.Visible = False

        If k = 0 Then
            trigoQuestion = ListView1.Items.Item(i)
            ' Only the first picture changes, and Question2 keeps field 1.
            RemplacerImage(Question1, "" & trigoQuestion.SubItems(2).Text & "")
        End If

    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse1.Click

        ' Showing the answer freezes the countdown at its current value.
        Timer1.Stop()

        Reponse1.Visible = True
        Reponse2.Visible = True

        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True

        If k = 0 AndAlso i < ListView2.Items.Count Then
            ' The same i picks the answer line, so line n of the answer file must belong to line n
            ' of the question file.
            TrigoReponse = ListView2.Items.Item(i)
            RemplacerImage(Reponse1, "" & TrigoReponse.SubItems(0).Text & "")
            RemplacerImage(Reponse2, "" & TrigoReponse.SubItems(1).Text & "")
        End If

    End Sub

    Private Sub BtnSuiteReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuiteReponse.Click

        If k = 0 AndAlso i < ListView2.Items.Count Then
            TrigoReponse = ListView2.Items.Item(i)
            RemplacerImage(Reponse1, "" & TrigoReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Text is turned into a number, reduced and written back, so it must stay numeric.
        Chrono.Text -= 1
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
