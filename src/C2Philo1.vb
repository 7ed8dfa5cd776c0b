' Runs a timed quote quiz on a form. At load, each line of a pipe-delimited text file becomes a
' row in a hidden ListView. Choosing the lesson, or clicking Next, draws a random row: its first
' field is shown as the prompt, and its second is kept in the hidden Tampon box. The answer button
' compares the typed Solution with Tampon, and Timer1 counts Chrono down from 180. The file must
' be loaded before the lesson index is set, because setting it runs the draw.
Imports System.IO

Public Class C2Philo1
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2CitationPhilo.txt"
    Dim i As Integer
    Dim y As Integer
    Dim k As Integer
    Dim item1 As ListViewItem

    Private Sub C2Philo1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Text = ""
        Solution.Text = ""

        Enonce.Visible = True
        Chrono.Visible = True

        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Solution.Enabled = True

        ImageTrouver.Visible = False
        TexteTrouver.Visible = False

        ImageRater.Visible = False
        TexteRater.Visible = False

        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True


        Me.Text = My.Application.Info.AssemblyName

        ' This must run before SelectedIndex is set below, since that assignment fires
        ' ChoixLecon_SelectedIndexChanged, which reads rows from ListView1.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\CYCLE2\C2CitationPhilo.txt", "|")

        ChoixLecon.Items.Add("Citation")

        ChoixLecon.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Returns True once the reading finishes; any exception is swallowed and leaves Found False.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sValues() As String
        Dim al As New ArrayList
        Dim Found As Boolean = False
        Dim itemListView As ListViewItem
        Try

            Dim SRstr As StreamReader
            Dim rstr As String = ""

            ' textfile1 is only used when the caller passes an empty path.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten here, so rows are always split on "|".
            sSeperator = "|"

            SRstr = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, which ends the loop; each earlier line
                ' adds one row whose first field is the item text and later fields are subitems.
                Do
                    rstr = SRstr.ReadLine
                    If rstr Is Nothing = False Then
                        sValues = rstr.Split(sSeperator)
                        itemListView = New ListViewItem(sValues)
                        ListView1.Items.Add(itemListView)

                    End If

                Loop While rstr Is Nothing = False
                SRstr.Close()
            End If

            Found = True

        Catch ex As Exception

        End Try
        Return Found
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged

        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd gives a value in [0,1), so the index falls in 0 to Count-1; with 40 rows and Rnd
            ' 0.5, row 20 is drawn. This needs at least one row.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(0).Text
            ' SubItems(1) exists only if the line held a separator.
            Tampon.Text = item1.SubItems(1).Text

        End If

    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        Solution.Text = ""
        Reponse.Text = ""
        Reponse.Visible = True

        Enonce.Visible = True
        Chrono.Visible = True

        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Solution.Enabled = True

        ImageTrouver.Visible = False
        TexteTrouver.Visible = False

        ImageRater.Visible = False
        TexteRater.Visible = False

        ' Repeats the lesson draw so each click restarts the clock at 180 with a new random quote.
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(1).Text

        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Reponse.Visible = True
        ' The expected answer is revealed whatever the outcome.
        Reponse.Text = Tampon.Text

        ' The comparison is exact, and under the default Option Compare Binary it is
        ' case-sensitive. The two If blocks are complementary, so exactly one runs.
        If Solution.Text = Tampon.Text Then

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False

            Solution.Enabled = False

        End If

        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True

            Solution.Enabled = False

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

        End If

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back as text through
        ' implicit conversion.
        Chrono.Text -= 1
        ' At zero, the round ends as missed, and Solution is locked so no more typing is possible.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Solution.Enabled = False

        End If


    End Sub
End Class
