''' <summary>
''' Runs a timed English quiz from a pipe-separated text file loaded into a hidden ListView.
''' Choosing the lesson or clicking BtnSuivant draws a random row, fills the prompt labels and the
''' hidden Tampon fields, resets Chrono to 180 and starts Timer1. BtnReponse checks the typed
''' Solution against Tampon, while each tick counts Chrono down. The drawn row stays in item1 so the
''' tick handler can still show its answer.
''' </summary>
Public Class FCEnglish
    Dim chemin As String

    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\F1F5\English1.txt"
    Dim i, y, k As Integer

    ''' <summary>
    ''' Row from the latest draw; Timer1_Tick reads its third field when time runs out.
    ''' </summary>
    Dim item1 As ListViewItem

    Private Sub FCEnglish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False

        SolutionOk.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        ' If reading fails, Load stops here, so ChoixLecon stays empty and no question is drawn.
        If Not Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\English1.txt", "|") Then
            Exit Sub
        End If
        ChoixLecon.Items.Add("English")
        ' Setting index 0 raises ChoixLecon_SelectedIndexChanged, which draws the first question
        ' and starts the countdown.
        ChoixLecon.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Returns False only when an exception was caught and shown; the separator argument is always
    ''' replaced by a pipe.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
           Optional ByVal sSeperator As String = "|") As Boolean

        Dim NodeArray As New System.Collections.ArrayList

        Dim bReturn As Boolean = False

        Try
            'Blank Line in File
            Dim sTmp As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"

            Dim sr As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True ' mise en forme intérieur
                ListView1.FullRowSelect = True

                Do
                    sTmp = sr.ReadLine 'read line from file into String
                    If Not sTmp Is Nothing Then 'Is this line blank?
                        'Split if not blank
                        Dim sArray() As String
                        ' Field 0 and 1 become the two prompt parts, field 2 the expected answer
                        ' and field 3 the explanation, as the draw handlers read them.
                        sArray = sTmp.Split(sSeperator)
                        'Add to Listview


                        Dim Item As New ListViewItem(sArray)
                        ListView1.Items.Add(Item)


                    End If


                Loop While Not sTmp Is Nothing 'Keep reading until end of file


                sr.Close()
            End If


            bReturn = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

        Return bReturn

    End Function
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count 'comptez x combien de questions ds ma liste
            ' Rnd is at least 0 and below 1, so the index stays in range: with 10 rows and Rnd
            ' 0.73, Int(7.3) picks row 7.
            i = Int(i * (Rnd() + 0)) 'choix aléatoire parmi les questions précitées
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text

        End If

    End Sub
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        SolutionOk.Text = ""

        SolutionOk.Visible = True
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True

        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Explication.Text = ""


        ' Same draw as the lesson handler, after the previous answer is cleared and the Answer
        ' button restored.
        If ChoixLecon.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count 'comptez x combien de questions ds ma liste
            i = Int(i * (Rnd() + 0)) 'choix aléatoire parmi les questions précitées
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text

        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text
        ' An exact string match chooses Good or Not; in both cases the timer stops and the answer
        ' and explanation are shown.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so VB converts it to a number and back: "180" becomes "179".
        Chrono.Text -= 1
        ' At zero input is locked and the answer is shown, but the explanation is not.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            SolutionOk.Text = item1.SubItems(2).Text
        End If
    End Sub
End Class
