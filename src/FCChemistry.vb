' Runs a timed chemistry quiz. On load it reads pipe-separated lines from a text file into a
' hidden ListView, one row per question. Choosing the lesson or pressing Next picks a random row,
' shows its first two columns, keeps the answer and explanation in Tampon and Tampon2, and
' restarts a 180 countdown. The Answer button checks the typed Solution against Tampon, and a
' countdown that reaches zero locks the input and reveals the answer.
Imports System.IO

Partial Public Class FCChemistry

    Dim chemin As String
    ''' <summary>
    ''' Built while the fields are initialized, before anything assigns chemin, so it holds only the
    ''' literal tail; Fill_TreeView1 falls back to it only when handed an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\Chemistry1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    Dim item1 As ListViewItem

    Private Sub FCChemistry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        ' The questions must be loaded first: selecting the lesson below immediately draws a row
        ' from ListView1.
        If Not Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Chemistry1.txt") Then
            MessageBox.Show("The questions file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            BtnSuivant.Visible = False
            Return
        End If


        ChoixLecon.Items.Add("Chemistry")

        ' Setting the index raises ChoixLecon_SelectedIndexChanged, which shows the first question
        ' and starts the timer.
        ChoixLecon.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns True only if the whole read finishes without an exception; any exception is
    ''' swallowed and yields False. A missing file makes the StreamReader constructor throw, so that
    ''' case also returns False.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrInfo As String()
        Dim arrList As New ArrayList


        Dim bSuccess As Boolean = False

        Try

            Dim sData As String
            Dim itemX As ListViewItem
            sData = ""


            'Chemin Du Fichier Textein
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            'Si sPath existe
            If File.Exists(sPath) Then


                'View Mode
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                'Remplissage  
                Do
                    sData = sr.ReadLine()
                    If Not (sData Is Nothing) Then


                        ' Each line becomes one row, one subitem per field. For example,
                        ' "Q|Text|H2O|Water formula" gives four subitems. The handlers read
                        ' subitems 0 to 3, so every line needs at least four fields.
                        arrInfo = sData.Split(CChar(sSeperator))

                        itemX = New ListViewItem(arrInfo)
                        ListView1.Items.Add(itemX)

                    End If

                Loop While (Not (sData Is Nothing))

                sr.Close()


            End If

            bSuccess = True

        Catch ex As Exception

        End Try

        Return bSuccess
    End Function


    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged

        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()

            Chrono.Text = "180"

            Randomize()
            i = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index lies in 0 to Count-1. With 10 rows and
            ' Rnd = 0.57, Int(5.7) gives row 5. The list must hold at least one row.
            i = Int(i * Rnd())
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            ' The answer and the explanation are kept in Tampon and Tampon2 so the Answer button
            ' can use them later.
            Tampon.Text = item1.SubItems.Item(2).Text
            Tampon2.Text = item1.SubItems.Item(3).Text
        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        ' Resets the answer controls that the Answer button or the timer changed, then draws a new
        ' question the same way as the lesson selection.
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

        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()

            Chrono.Text = "180"

            Randomize()
            i = ListView1.Items.Count
            i = Int(i * Rnd())
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(2).Text
            Tampon2.Text = item1.SubItems.Item(3).Text
        End If

    End Sub


    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text

        ' The typed text must match Tampon exactly. Either branch stops the countdown.
        If (Solution.Text = Tampon.Text) Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If

        If (Not Solution.Text = Tampon.Text) Then
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If

    End Sub

    'Partie Chrono
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number, decremented and written back, so "180" becomes
        ' 179 on the first tick. The test below also compares numerically.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then

            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' Reads the answer from item1, the row drawn last, which holds the same column as
            ' Tampon.
            SolutionOk.Text = item1.SubItems.Item(2).Text
        End If

    End Sub

End Class
