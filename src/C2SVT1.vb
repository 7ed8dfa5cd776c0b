''' <summary>
''' Runs a timed quiz: at load, pipe-separated lines from a question file are loaded into a hidden
''' ListView, one row per question. Selecting the lesson or pressing Next draws a random row, shows
''' its texts and picture, stores the expected answer in Tampon1 and starts a 180 count in Chrono.
''' Timer1 counts down and, at zero, calls the answer handler. The answer handler compares Solution
''' with Tampon1 and reveals the row's explanation and second picture. item1 carries the drawn row
''' from drawing to checking.
''' </summary>
Public Class C2SVT1

    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2SVT1.txt"

    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    Dim item1 As ListViewItem

    Private Sub C2SVT1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        'créer la collection de lecons
        If Not Fill_TreeView1("C:\SYVEBEX\Questionnaire\CYCLE2\C2SVT1.txt", "|") Then
            ' On failure the buttons are disabled and ChoixLecon stays empty, so no question is
            ' ever drawn.
            MsgBox("Impossible de charger le questionnaire.")
            BtnSuivant.Enabled = False
            BtnReponse.Enabled = False
            Return
        End If

        ' Setting SelectedIndex to 0 raises SelectedIndexChanged, which draws the first question;
        ' this is reached only after the file loaded.
        ChoixLecon.Items.Add("SVT 1")
        ChoixLecon.SelectedIndex() = 0

    End Sub

    ''' <summary>
    ''' Returns True once every line is read, or False if anything throws, since the empty Catch
    ''' swallows the error and bRetour stays False.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'cette fonction lit un fichier texte, sépare les champs et les charge dans la listview 'ListView1'
        Dim values As String()
        Dim listviw1 As ListViewItem
        Dim arrData As New ArrayList
        Dim bRetour As Boolean = False

        Try
            Dim data As String

            data = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            sSeperator = "|"

            ' A missing file makes this constructor throw before the Exists check, so the function
            ' returns False.
            Dim objReader As New IO.StreamReader(sPath)

            If (IO.File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    data = objReader.ReadLine()
                    If Not (data Is Nothing) Then
                        'enrobage "LISTVIEW"
                        values = data.Split(CChar(sSeperator))
                        listviw1 = New ListViewItem(values)
                        ListView1.Items.Add(listviw1)

                    End If

                Loop Until data Is Nothing
                objReader.Close()

            End If

            bRetour = True
        Catch ex As Exception
        End Try
        Return (bRetour)
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged

        If ChoixLecon.SelectedIndex = 0 Then

            '-----------------------SVT 1----------------------
            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            i = ListView1.Items.Count
            ' Rnd is in [0,1), so the index runs from 0 to Count-1; with 10 rows and Rnd 0.73 it
            ' is Int(7.3) = 7. An empty list gives 0, which has no item.
            i = CInt(Int(i * (Rnd())))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            Enonce3.Text = item1.SubItems.Item(2).Text
            Photo1.Image = System.Drawing.Image.FromFile("" & item1.SubItems.Item(3).Text & "")
            ' Column 4 holds the expected answer, kept out of sight for the check.
            Tampon1.Text = item1.SubItems.Item(4).Text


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
        ReponseEnonce.Text = ""
        BtnReponse.Text = "Réponse"
        BtnReponse.BackColor = Color.Turquoise

        If ChoixLecon.SelectedIndex = 0 Then

            '-----------------------SVT 1----------------------
            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            i = ListView1.Items.Count
            i = CInt(Int(i * (Rnd())))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems.Item(0).Text
            Enonce2.Text = item1.SubItems.Item(1).Text
            Enonce3.Text = item1.SubItems.Item(2).Text
            RemplacerImage(Photo1, "" & item1.SubItems.Item(3).Text & "")
            Tampon1.Text = item1.SubItems.Item(4).Text
            ' Column 5 is the explanation shown after answering.
            Tampon2.Text = item1.SubItems.Item(5).Text

        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Solution.Enabled = False
        SolutionOk.Text = Tampon1.Text


        ' Both branches stop the timer and show column 5 and the picture from column 6; only the
        ' button text and colour differ.
        If Solution.Text = Tampon1.Text Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Juste"
            BtnReponse.BackColor = Color.LightGreen
            ReponseEnonce.Text = item1.SubItems.Item(5).Text
            RemplacerImage(Photo2, "" & item1.SubItems.Item(6).Text & "")


        End If

        If Solution.Text <> Tampon1.Text Then
            Timer1.Stop()
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ReponseEnonce.Text = item1.SubItems.Item(5).Text
            RemplacerImage(Photo2, "" & item1.SubItems.Item(6).Text & "")


        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds text, so it is converted to a number, decremented and written back, going
        ' 180, 179 and so on.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Reaching zero submits whatever is in Solution, judged exactly like a button press.
            BtnReponses_Click(BtnReponse, EventArgs.Empty)
        End If
    End Sub
End Class
