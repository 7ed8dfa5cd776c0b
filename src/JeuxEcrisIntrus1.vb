' Runs a timed odd-one-out round on a form. Loading reads a pipe-delimited question file into
' ListView1, picks a random row, shows its first four fields in Enonce1 to Enonce4 in one of four
' orders, and keeps the fifth field in Tampon as the expected answer. BtnReponse_Click checks the
' typed answer against Tampon, BtnSuivant_Click resets the round and draws a new row, and
' Timer1_Tick counts Chrono down from 180. ListView1 is the store both pickers read, so
' Fill_TreeView must run before any draw.
Imports System.IO


Public Class JeuxEcrisIntrus1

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
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' chemin is not assigned before this initializer runs, so it is Nothing here and the
    ''' concatenation yields just the path starting with a backslash.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt"

    Private Sub JeuxEcrisIntrus1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt", "|")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Reponse is re-enabled here because answering or running out of time disables it to lock
        ' the round.
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        ' Chrono holds the remaining count as text, which Timer1_Tick parses and decrements on
        ' each tick.
        Chrono.Text = "180"

        Randomize()
        i = ListView1.Items.Count
        If i = 0 Then Exit Sub
        ' Rnd is in [0, 1), so this gives a row index from 0 to Count - 1. For example, with 10
        ' rows and Rnd = 0.97, 9.7 truncates to 9. An empty list shows no question.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)

        'Permute2 
        k = Int(4 * (Rnd() + 0))

        ' k is 0 to 3 and picks the display order of fields 0 to 3: 0 keeps 0,1,2,3; 1 swaps the
        ' first two; 2 swaps the first and last; 3 shows 2,3,0,1. Field 4 always goes to Tampon,
        ' so every row needs at least five fields or SubItems(4) throws.
        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text

        End If

        If k = 1 Then
            Enonce1.Text = item1.SubItems(1).Text
            Enonce2.Text = item1.SubItems(0).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text

        End If


        If k = 2 Then
            Enonce1.Text = item1.SubItems(3).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(4).Text

        End If


        If k = 3 Then
            Enonce1.Text = item1.SubItems(2).Text
            Enonce2.Text = item1.SubItems(3).Text
            Enonce3.Text = item1.SubItems(0).Text
            Enonce4.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(4).Text

        End If


    End Sub

    ''' <summary>
    ''' Each line is split on the pipe character and becomes one ListView1 row, field 0 as the row
    ''' text and the rest as sub-items. The separator argument is always overwritten with "|", and
    ''' an empty path falls back to textfile1. Any exception is swallowed and leaves the result
    ''' False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryLine As ArrayList = New ArrayList
        Fill_TreeView = False
        Dim item1 As ListViewItem
        Dim sItem() As String
        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            Dim oRead As StreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file; an empty line still adds a
                ' row with one empty field.
                Do
                    sLine = oRead.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(sSeperator)
                        item1 = New ListViewItem(sItem)
                        ListView1.Items.Add(item1)
                    End If
                Loop Until sLine Is Nothing
                oRead.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Tampon holds the answer field from the last question draw.
        ReponseOk.Text = Tampon.Text
        ' The two If blocks test opposite conditions, so exactly one runs; both stop the timer and
        ' disable Reponse so the round cannot be answered twice.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If


        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Resets the countdown and feedback and clears Reponse, then draws a new row exactly as
        ' the load handler does.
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
        If i = 0 Then Exit Sub
        ' Rows are never removed, so the same question can be drawn again.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)

        k = Int(4 * (Rnd() + 0))
        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text

        End If

        If k = 1 Then
            Enonce1.Text = item1.SubItems(1).Text
            Enonce2.Text = item1.SubItems(0).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text

        End If

        If k = 2 Then
            Enonce1.Text = item1.SubItems(3).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(4).Text

        End If

        If k = 3 Then
            Enonce1.Text = item1.SubItems(2).Text
            Enonce2.Text = item1.SubItems(3).Text
            Enonce3.Text = item1.SubItems(0).Text
            Enonce4.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(4).Text

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' CDbl parses the displayed count, so Chrono must hold a number; starting from 180, the
        ' 180th tick reaches 0.
        Chrono.Text = CDbl(Chrono.Text) - 1
        ' At zero the round is lost on time: TempsFini and the missed image show and the answer
        ' box locks, while TexteRater stays hidden.
        If CDbl(Chrono.Text) = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

        End If
    End Sub
End Class
