''' <summary>
''' Runs a timed odd-one-out round. Each line of a text file is split on "|" into a row of
''' ListView1. A random row is then picked and its first four fields are shown in Enonce1 to Enonce4
''' in one of four orders, while its fifth field, held in Tampon, is the expected answer. The player
''' either clicks a label or types into Reponse and presses BtnReponse; both routes compare Reponse
''' with Tampon, stop Timer1 and lock Reponse. Timer1 counts Chrono down from 180 and ends the round
''' at zero, and BtnSuivant resets the display and deals a new row from the same list.
''' </summary>
Public Class JeuxCliqueIntrus1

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

    Private m As Double
    Private n As Double
    Private p As Double

    Private m1 As Double
    Private n1 As Double
    Private p1 As Double

    Dim arrangement As Double
    ''' <summary>
    ''' Index of the chosen row; it first holds the row count, then is overwritten with a random
    ''' index below that count.
    ''' </summary>
    Dim i As Integer
    Dim chemin As String
    ''' <summary>
    ''' Row currently on screen; its sub-items 0 to 3 feed the four labels and sub-item 4 the
    ''' answer.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem


    ''' <summary>
    ''' Evaluated once when the form object is built, using whatever chemin holds at that moment;
    ''' Fill_TreeView falls back to it only when given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt"


    Private Sub JeuxCliqueIntrus1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----------------------------
        'titre de la fenêtre des jeux
        '----------------------------
        Me.Text = My.Application.Info.AssemblyName()
        ' Reads the question file into ListView1; every line must hold at least five "|"-separated
        ' fields, since sub-item 4 is read as the answer.
        Dim chargementOk As Boolean = Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt", "|")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        ' On a failed load the method returns before Timer1 starts, so no countdown runs and no
        ' row is read from the list.
        If Not chargementOk Then
            Reponse.Enabled = False
            BtnSuivant.Enabled = False
            Return
        End If
        Timer1.Start()
        Chrono.Text = "180"
        '--------------------------------------
        'effectue un arrangement aléatoire du 1er item
        '--------------------------------------
        VBMath.Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so the product truncated by Int lands in 0 to Count-1;
        ' with 10 rows and Rnd 0.73 the index is 7.
        i = CInt(Int(i * (Rnd() + 0)))
        item1 = ListView1.Items(i)
        ' k picks one of four layouts of fields 0 to 3; for example Rnd 0.6 gives 2.4, truncated
        ' to 2, which shows fields 3, 1, 2, 0. Field 4 goes to Tampon in every layout.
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
    ''' <summary>
    ''' Appends one ListView1 row per file line, each field a column, and returns True only when
    ''' reading finished without an exception; new rows are added after any rows already present.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lLines As New ArrayList()
        Dim bOk As Boolean = False
        ' Every exception raised while reading is shown in a message, and the caller sees the False
        ' return.
        Try
            Dim row As String
            Dim lsv As ListViewItem
            Dim Fields() As String
            Dim Linereader As System.IO.StreamReader
            row = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so callers always split on "|"; Split
            ' receives the string converted to its first character.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file raises from this
            ' constructor and reaches the Catch, giving False.
            Linereader = New System.IO.StreamReader(sPath)
            If (System.IO.File.Exists(sPath) = True) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    row = Linereader.ReadLine
                    ' ReadLine returns Nothing at end of file, which both skips the add and ends
                    ' the loop; an empty line still adds a row with one empty field.
                    If Not row Is Nothing Then
                        Fields = row.Split(sSeperator)
                        lsv = New ListViewItem(Fields)
                        ListView1.Items.Add(lsv)
                    End If
                Loop Until row Is Nothing
                Linereader.Close()
            End If
            bOk = True
        Catch objException As Exception
            MessageBox.Show(objException.Message)
        End Try
        Return bOk
    End Function

    ''' <summary>
    ''' Reads the answer from Tampon at click time, then exactly one of the two complementary tests
    ''' runs; either way the timer stops and Reponse is locked, so each round is judged once.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon.Text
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
        ' Restarts the countdown and clears the previous verdict and typed answer before dealing
        ' the next row.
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
        '-----------------------
        'arrangement des items
        '-----------------------
        VBMath.Randomize()
        ' Same random pick as at load; rows are never removed from ListView1, so the same row can
        ' be drawn again in consecutive rounds.
        i = ListView1.Items.Count
        i = CInt(Int(i * (Rnd() + 0)))
        item1 = ListView1.Items(i)

        ' Same four layouts as in the Load handler, so each statement can appear in any label
        ' while Tampon keeps the answer.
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

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text; VB converts it to a number to subtract 1 and back to
        ' text, so from 180 it reaches 0 on the 180th tick.
        Chrono.Text -= 1
        ' At zero the round ends as a miss: the failure image and the time-over text show, and
        ' Reponse is locked.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub


    Private Sub Enonce1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enonce1.Click
        ' Clicking a statement submits its text as the answer, then applies the same check as
        ' BtnReponse_Click.
        Reponse.Text = Enonce1.Text
        ReponseOk.Text = Tampon.Text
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

    Private Sub Enonce2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enonce2.Click
        ' Same submission and check as Enonce1_Click, using the second label's text.
        Reponse.Text = Enonce2.Text
        ReponseOk.Text = Tampon.Text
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
    Private Sub Enonce3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enonce3.Click
        ' Same submission and check as Enonce1_Click, using the third label's text.
        Reponse.Text = Enonce3.Text
        ReponseOk.Text = Tampon.Text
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
    Private Sub Enonce4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enonce4.Click
        ' Same submission and check as Enonce1_Click, using the fourth label's text.
        Reponse.Text = Enonce4.Text
        ReponseOk.Text = Tampon.Text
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
End Class
