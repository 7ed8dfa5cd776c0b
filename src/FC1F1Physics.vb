' A timed physics quiz form: the question file is loaded into ListView1 once, with one row per
' line. Choosing "Exercise 1" or clicking BtnOperation picks a random row, shows its question in
' Enoncer and starts a 180-step countdown in Chrono. BtnReponse then compares the typed answer
' with that row's second column. The row index lives in the shared field i between those calls, so
' an answer can only be checked after a draw.
Imports System.IO
Public Class FC1F1Physics
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\PhysicsF1.txt"
    ''' <summary>
    ''' File.ReadAllLines runs while the form is being constructed, outside any Try, so a missing
    ''' file raises an exception there, before Load ever runs.
    ''' </summary>
    Dim ChoixObjet As String() = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\F1F5\PhysicsF1.txt")
    Dim cosa, cosb, cosc, sina, sinb, sinc, tana, tanb, tanc As Double
    Dim ab, ac, bc, haut2 As Double
    Dim i, y As Integer
    Dim item1, item2 As ListViewItem

    Private Sub FC1F1Physics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\F1F5\PhysicsF1.txt", "|")

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        masquer1.Visible() = True
        Masquer2.Visible() = True
        Masquer3.Visible() = True
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""

        TypeTriangle.Items.AddRange(New String() {"Choice", "Exercise 1"})
        ' Setting SelectedIndex raises SelectedIndexChanged, which starts the countdown at 180;
        ' "Choice" draws no exercise, so it is stopped again.
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' Returns True once the read finishes; any exception, including the one StreamReader throws
    ''' for a missing file, is swallowed and the result stays False.
    ''' </summary>
    Private Function Fill_TreeView( _
                Optional ByVal sPath As String = "C:\QuaviFen\ENTREPRISE\ListeEmployer.txt" _
                    , Optional ByVal sSeperator As String = "|" _
                    ) As Boolean

        Dim itemList As New ArrayList()
        Fill_TreeView = False

        Try

            Dim strItem As String = ""
            Dim items As String()
            Dim listitem As ListViewItem


            ' An empty path falls back to textfile1; the separator argument is then overridden, so
            ' '|' is always used.
            If Len(sPath) = 0 Then sPath = textfile1

            sSeperator = "|"

            Dim objReader As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                Do
                    strItem = objReader.ReadLine()
                    If strItem IsNot Nothing Then
                        ' Each field becomes a column: the line "Unit of force?|Newton" gives Text
                        ' "Unit of force?" and SubItems(1) "Newton", which BtnReponse reads as the
                        ' expected answer.
                        items = strItem.Split(sSeperator)
                        listitem = New ListViewItem(items)
                        ListView1.Items.Add(listitem)

                    End If
                Loop While strItem IsNot Nothing
                objReader.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Resets the result widgets and restarts the countdown for any selection, including "Choice";
    ''' only index 1 draws a question.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged
        Image1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible() = True
        Masquer2.Visible() = True
        Masquer3.Visible() = False

        Timer1.Start()
        Chrono.Text() = "180"
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        If TypeTriangle.SelectedIndex = 1 Then

            Dim choix, hasard As Integer


            Randomize()
            ' Rnd returns a value in [0, 1), so Int(1 * Rnd()) is 0 on every call and the question
            ' branch below is always taken.
            choix = Int((1 * (Rnd() + 0)))

            hasard = Int((10 * (Rnd() + 0))) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 1 Then
                Randomize()
                If (ListView1.Items.Count = 0) Then
                    MsgBox("Rubrique pas encore disponible")
                Else
                    y = ListView1.Items.Count
                    ' Picks a row index in 0..y-1: with y = 5 and Rnd = 0.87, Int(4.35) gives 4.
                    ' The field i keeps this index for BtnReponse.
                    i = (Int((y * Rnd()) + 0))

                    Enoncer.Text = ListView1.Items(i).Text


                End If

                ' Ordre stores "0" so BtnReponse knows the current question came from the
                ' ListView.
                Ordre.Text() = choix

            End If
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Image1.Visible = True

        ' This is the default expected answer; it is replaced only when Exercise 1 is selected and
        ' Ordre is 0.
        ReponseOk.Text = Tampon1Ok.Text
        If TypeTriangle.SelectedIndex = 1 Then
            If Ordre.Text = 0 Then
                If (ListView1.Items.Count = 0) Then
                    MsgBox("Rubrique pas encore disponible")
                Else

                    item1 = ListView1.Items(i)
                    ' This reads the second column of the row drawn last. A line with no '|' has
                    ' no SubItems(1), so indexing it throws.
                    ReponseOk.Text = item1.SubItems(1).Text
                End If
            End If

        End If

        ' The comparison is an exact string match, so case and spaces count. The two If blocks
        ' that follow are complementary, so exactly one of them runs: each stops the timer and
        ' locks the answer boxes.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible() = False
            Masquer2.Visible() = False
            Masquer3.Visible() = False

        End If
        If Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible() = False
            Masquer2.Visible() = False
            Masquer3.Visible() = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Draws a fresh question and restarts the countdown with the same steps as
    ''' TypeTriangle_SelectedIndexChanged. It does not set Ordre, so it depends on the "0" written
    ''' when Exercise 1 was selected.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Image1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible() = True
        Masquer2.Visible() = True
        Masquer3.Visible() = False

        Timer1.Start()
        Chrono.Text() = "180"
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        If TypeTriangle.SelectedIndex = 1 Then

            Dim choix, hasard As Integer


            Randomize()
            choix = Int((1 * (Rnd() + 0)))

            hasard = Int((10 * (Rnd() + 0))) + 2
            If choix = 0 And TypeTriangle.SelectedIndex = 1 Then
                Randomize()
                If (ListView1.Items.Count = 0) Then
                    MsgBox("Rubrique pas encore disponible")
                Else
                    y = ListView1.Items.Count
                    i = (Int((y * Rnd()) + 0))

                    Enoncer.Text = ListView1.Items(i).Text


                End If


            End If
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is converted to a number, decremented and written back, so the counter reaches
        ' 0 after 180 ticks from "180".
        Chrono.Text -= 1

        ' When time runs out, the failure image and the timeout message are shown and answer entry
        ' is disabled. BtnReponse stays visible, so a check can still run against the emptied
        ' answer box.
        If Chrono.Text() = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
    End Sub

End Class
