''' <summary>
''' A word-finding quiz form: it loads a pipe-separated file into ListView1, then each round picks a
''' random row, shows its first three fields joined in one of three orders in Enonce, and keeps
''' fields 3 to 5 as the accepted answers in Tampon, Tampon2 and Tampon3. BtnReponse checks the
''' player's entry against those answers, Timer1 counts Chrono down from 180 and ends the round at
''' zero, and BtnSuivant starts a new round. Load must run first, since every round reads the rows
''' it stores.
''' </summary>
Public Class JeuxChercherMot2

    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x As Double
    Dim y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' Field initializers run when the form is created, so this path is built from chemin's value
    ''' at that moment; it is read only when Fill_TreeView gets an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\ChercherMot2.txt"

    Private Sub JeuxChercherMot2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        Dim chargementOk As Boolean = Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\ChercherMot2.txt", "|")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True

        ReponseOk.Text = ""

        ' On a failed load the timer never starts, and neither answering nor moving on to a new
        ' round is possible.
        If Not chargementOk Then
            Reponse.Enabled = False
            BtnSuivant.Enabled = False
            Exit Sub
        End If

        Timer1.Start()
        Chrono.Text = "180"
        Randomize()

        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so the index runs from 0 to count - 1; with 10 rows and
        ' Rnd = 0.97, Int(9.7) = 9, the last row.
        i = Int(i * Rnd() + 0)
        item1 = ListView1.Items.Item(i)
        ' k is 0, 1 or 2 and picks the order of fields 0 to 2: for a row "A|B|C|x|y|z" the three
        ' branches show "BAC", "ACB" and "BCA", never "ABC". Each row needs at least six fields,
        ' as indices 3 to 5 are read in every branch.
        k = Int(3 * Rnd() + 0)

        If k = 0 Then
            Enonce.Text = item1.SubItems.Item(1).Text + item1.SubItems.Item(0).Text + item1.SubItems.Item(2).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

        If k = 1 Then
            Enonce.Text = item1.SubItems.Item(0).Text + item1.SubItems.Item(2).Text + item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

        If k = 2 Then
            Enonce.Text = item1.SubItems.Item(1).Text + item1.SubItems.Item(2).Text + item1.SubItems.Item(0).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sFileContents() As String
        Dim dListCollection As New ArrayList
        Dim LBoolReturn As Boolean = False

        Try
            Dim LStrRead As String = ""

            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overridden here, so every file is split on "|" whatever
            ' the caller passes.
            sSeperator = "|"

            ' If the file cannot be opened, this constructor throws, the Catch reports it, and
            ' the function returns False with the list empty.
            Dim objReader As New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath) = True) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    LStrRead = objReader.ReadLine()

                    If Not (LStrRead Is Nothing) Then
                        sFileContents = LStrRead.Split(sSeperator)

                        ' The first field becomes the item text, which is SubItems index 0, and
                        ' the rest become SubItems 1 onward, the indexing the round setup relies
                        ' on.
                        Dim lvwItem As New ListViewItem(sFileContents)
                        ListView1.Items.Add(lvwItem)

                    End If

                Loop Until LStrRead Is Nothing

                objReader.Close()
            End If
            LBoolReturn = True
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)

        End Try

        Return LBoolReturn

    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' All three answers are copied on each check, so ReponseOk2 and ReponseOk3 need no reset
        ' between rounds.
        ReponseOk.Text = Tampon.Text
        ReponseOk2.Text = Tampon2.Text
        ReponseOk3.Text = Tampon3.Text

        ' An exact string match with no trimming, so surrounding spaces in the entry prevent a
        ' hit.
        If Reponse.Text = ReponseOk.Text Or Reponse.Text = ReponseOk2.Text Or Reponse.Text = ReponseOk3.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            ' ReponseOk then shows the word that matched, and since it equals Reponse, the miss
            ' test below stays False after a hit.
            If Reponse.Text = Tampon.Text Then
                ReponseOk.Text = Tampon.Text
            ElseIf Reponse.Text = Tampon2.Text Then
                ReponseOk.Text = Tampon2.Text
            ElseIf Reponse.Text = Tampon3.Text Then
                ReponseOk.Text = Tampon3.Text
            End If

        End If

        ' The negation of the hit test, so each check ends the round one way or the other.
        If Not Reponse.Text = ReponseOk.Text And Not Reponse.Text = ReponseOk2.Text And Not Reponse.Text = ReponseOk3.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Repeats the Load setup without rereading the file; rows are drawn independently, so the same
    ''' row can come up again.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = "180"
        ImageRater.Visible = False
        TexteRater.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse.Enabled = True
        Randomize()

        i = ListView1.Items.Count
        i = Int(i * Rnd() + 0)
        item1 = ListView1.Items.Item(i)

        k = Int(3 * Rnd() + 0)

        If k = 0 Then
            Enonce.Text = item1.SubItems.Item(1).Text + item1.SubItems.Item(0).Text + item1.SubItems.Item(2).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

        If k = 1 Then
            Enonce.Text = item1.SubItems.Item(0).Text + item1.SubItems.Item(2).Text + item1.SubItems.Item(1).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

        If k = 2 Then
            Enonce.Text = item1.SubItems.Item(1).Text + item1.SubItems.Item(2).Text + item1.SubItems.Item(0).Text
            Tampon.Text = item1.SubItems.Item(3).Text
            Tampon2.Text = item1.SubItems.Item(4).Text
            Tampon3.Text = item1.SubItems.Item(5).Text
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted implicitly: "180" becomes 180, minus 1 gives 179, stored back
        ' as "179".
        Chrono.Text -= 1
        ' The text is compared as a number; the timeout shows ImageRater and TempsFini but not
        ' TexteRater, and leaves ReponseOk empty.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

        End If
    End Sub

End Class
