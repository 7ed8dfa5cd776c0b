' A quiz form loads pipe-separated exercise lines from a fixed text file into a hidden ListView,
' then picks a random row to show its instruction and statement while keeping that row's expected
' answer in the hidden Tampon control. The load handler and the next button both reset the
' controls, restart Timer1 from 180 and draw a row. The answer button compares the typed Solution
' text with Tampon and shows success or failure. Timer1 counts Chrono down and locks input at
' zero.
Imports System.IO

Public Class Cycle1ExoAnglais2
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises2.txt"
    ''' <summary>
    ''' i is the index of the row drawn last, shared between the draw code and the answer button; y
    ''' holds the row count used for the draw.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String

    Private Sub Cycle1ExoAnglais2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "180" : Reponse.Text = "" : Solution.Text = "" : Enonce.Visible = True : Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True : Solution.Enabled = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : ImageRater.Visible = False : TexteRater.Visible = False : Tampon.Visible = False : ListView1.Visible = False : TempsFini.Visible = False
        Reponse.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises2.txt", "|")


        Randomize() '' initialiser la fonction aléatoire
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so Int(y * Rnd()) always lies in 0 to y-1; with 5 rows
            ' and Rnd 0.93, i = Int(4.65) = 4, the last row.
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items.Item(i).Text ' choisir le premier élement au hasard 
            item1 = ListView1.Items.Item(i)
            ' Each line needs at least three fields (instruction, statement, expected answer),
            ' otherwise reading SubItems here throws.
            Enonce.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises2.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray As ArrayList = New ArrayList
        Dim bytOldFiles As Boolean = False
        Dim lvitem As ListViewItem

        Try

            Dim str As String = ""

            If Len(sPath) = 0 Then

                sPath = textfile1 '' chemin d'acces 
            End If

            sSeperator = "|"
            ' The reader opens before the File.Exists check, so a missing file throws here; the
            ' empty Catch swallows it, the list stays empty and the caller shows its unavailable
            ' message.
            Dim stream As StreamReader = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do

                    str = stream.ReadLine()

                    If str IsNot Nothing Then
                        ' A line such as "A|B|C" becomes one row with text A and subitems B and C.
                        Dim arr As String() = str.Split(sSeperator)
                        lvitem = New ListViewItem(arr)

                        ListView1.Items.Add(lvitem)

                    End If

                Loop While str IsNot Nothing

                stream.Close()

            End If

            Fill_TreeView1 = True


        Catch ex As Exception

        End Try

    End Function

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = "" : Reponse.Text = "" : Reponse.Visible = True : Enonce.Visible = True : Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True : Solution.Enabled = True : ImageTrouver.Visible = False : TexteTrouver.Visible = False : ImageRater.Visible = False : TexteRater.Visible = False : TempsFini.Visible = False
        Timer1.Start()
        Chrono.Text = "180"
        Randomize() ' initialiser la fonction aléatoire

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else

            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            Consignes.Text = ListView1.Items.Item(i).Text ' choisir le premier élement au hasard
            item1 = ListView1.Items.Item(i)
            Enonce.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        Solution.Enabled = False
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        item1 = ListView1.Items.Item(i)
        Reponse.Text = Tampon.Text
        ' The comparison is an exact string match, so an extra space counts as wrong; the two Ifs
        ' are complementary, so only one branch runs.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True : TexteTrouver.Visible = True
            ImageRater.Visible = False : TexteRater.Visible = False
            Solution.Enabled = False
        End If
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            ImageRater.Visible = True : TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False : TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so the value is converted to a number, decremented and written back,
        ' giving 180, 179 and so on.
        Chrono.Text -= 1
        ' At zero the time-up label shows and typing is locked; BtnReponse can still reveal the solution.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub
End Class
